' Holds the program's shared state as public module fields that any form or module can read and
' write, so a value set in one place is seen everywhere without being passed and lasts for the
' whole process. It also declares Win32 entry points for an OS version query and a per-thread CBT
' hook, plus two routines that fill the fixed name tables LINERP and HRING. Apart from NEWF and
' the constants nothing is initialised, so numbers start at zero, Booleans at False and Strings at
' Nothing until assigned. Option Strict Off lets a Double be stored in an Integer field without an
' explicit conversion.
Option Strict Off
Option Explicit On

''' <summary>
''' Members of a Module are implicitly Shared, so callers use these names unqualified and there is
''' exactly one copy of each per process.
''' </summary>
Module Module1
    '*******************************************************************
    '   変数定義
    '*******************************************************************
    Public BOLT As Double
    ''' <summary>
    ''' In a VB.NET declaration list, the single trailing As applies to every name before it, so
    ''' SOUATU through VIEWSCALE are all Double, not Object.
    ''' </summary>
    Public SOUATU, TAWAMI, QMAX, RMAX, FC, MMAX, VIEWSCALE As Double
    Public XSSCALE, YSSCALE, PONPCO As Double
    Public NUMS, Nmax, R1, D1, D2, D3, D4 As Double
    Public FX1, FX2, RCX1, RCX2, RCX3, U1, U2, U3, C1 As Double
    Public Q29, Q33, QT1, QT2, ST1, ST2, T1, T2, T3, TK, K1, FF, SI As Double
    Public R33, L11, LMAX, L22, Q11, ER, EIKYO, MB As Double
    ''' <summary>
    ''' Both names are Boolean and start False.
    ''' </summary>
    Public drawflag, frm10 As Boolean
    ''' <summary>
    ''' With Option Strict Off, assigning a Double to these Integer fields rounds to the nearest
    ''' even value, for example 2.5 becomes 2 and 3.5 becomes 4, and values beyond the Integer range
    ''' throw OverflowException.
    ''' </summary>
    Public F0, F1, F2, F4, F31, F32, XYPLUS As Integer
    Public F33, F34 As Integer
    Public F6, SCALPLUS, RowNo As Integer
    Public F3, F5, F7, F8, F9, F10, F11, F12, F13, F14, F15, F16, F17, F18, F19, F20 As Integer
    Public F21, F22, F23, F24, F25, F26, F27, F28, F29, F30 As Integer
    Public F35, F36, F37, F38, F39, F40 As Integer
    Public X1, X2, Y1, Y2, X3, Y3, X4, Y4, X5, Y5, X6, Y6 As Integer
    Public X7, X8, X9, X10, X11, X12, X13, X14, X15, X16, X17, X18, X19, X20 As Integer
    Public X21, X22, X23, X24, X25, X26, X27, X28 As Integer
    Public Login As Integer
    Public JRP, SCAL, XSCAL, YSCAL, filenum, PictureSizeX, YAM, PrintX, Dec As Integer
    Public J, J1, J2, J3, J4 As Integer
    Public LR, YR As Double
    Public A, S As Double
    Public JR As Integer
    Public Q As Double
    Public PPP As Integer
    ''' <summary>
    ''' These String fields start as Nothing; concatenating with &amp; treats Nothing as an empty
    ''' string, but calling a member such as Length on an unassigned one throws
    ''' NullReferenceException.
    ''' </summary>
    Public TITLE, DAT1, DAT2, DAT3, DAT4, DAT5, DAT6, DAT7, DAT8, DAT9 As String
    Public DAT10, DAT11, DAT12, DAT13, DAT14, DAT15, DAT16, DAT17, DAT18, DAT19, DAT20 As String
    Public DAT21, DAT22, DAT23, DAT24, DAT25, DAT26, DAT27, DAT28, DAT29, DAT30 As String
    Public PONP As String
    Public PAGENO, Msg, F As Integer
    Public DirName, FilenameDir, FilenameDir1, FilenameDir2 As String
    Public ComName As String
    Public savefile, TBX, TBY, TBX1, TBY1, TBNMX, TBNMY, TBNO, TBNOX, TBNOY As String
    Public Password, Username, NEWorOLD, filename As String

    Public BSE1, BSE2, BSE3, BSE4, BSE5, BSE6, BSE7, BSE8, BSE9, BSE10, BSE11, BSE12 As String
    Public ANS1, ANS2, ANS3, ANS4, ANS5, ANS6, ANS7, ANS8, ANS9, ANS10, ANS11, ANS12 As String
    Public PNAME As String

    Public SECNO As Integer
    Public KAISUU As Integer

    Public EndDate As String
    Public PW1 As Integer
    Public PW2 As Integer
    Public PW3 As Integer
    Public PW4 As Integer
    Public PW5 As Integer
    Public PW6 As Integer

    Public HOLE As Double
    'コモン変数
    Public I1 As Integer
    Public I2 As Integer
    Public I3 As Integer
    Public I4 As Integer
    Public I5 As Integer
    Public I6 As Integer
    Public I7 As Integer
    Public I8 As Integer
    Public I9 As Integer
    Public I91 As Integer
    Public I95 As Integer
    Public I999 As Integer
    Public I222 As Integer

    Public J99 As Integer

    Public J5 As Integer
    Public J6 As Integer
    Public J7 As Integer
    Public J8 As Integer
    Public J9 As Integer
    Public J10 As Integer
    Public J11 As Integer
    Public J12 As Integer
    Public J13 As Integer
    Public J14 As Integer
    Public J15 As Integer
    Public J16 As Integer
    Public J17 As Integer
    Public J18 As Integer
    Public J19 As Integer
    Public J20 As Integer
    Public J21 As Integer
    Public J22 As Integer
    Public J23 As Integer
    Public J24 As Integer
    Public J25 As Integer
    Public J26 As Integer
    Public J27 As Integer
    Public J28 As Integer
    Public J29 As Integer
    Public J30 As Integer

    Public DefaultSettingX As Integer
    Public DefaultSettingY As Integer


    Public OSvb As Integer
    Public PictureSizeY As Integer
    Public VXAX As Double

    Public VXAY As Double
    Public DIR00001 As String
    Public PrintY As Integer

    Public OSVer As String

    Public SavefileName001 As String
    Public SAVEINI As String
    Public FUSERID As String
    Public FPASSWORD As String
    Public FLOGIN As String

    Public Todaysdate01 As String
    Public Todaysdate02 As String
    Public CreateAndLastWritetime As Boolean

    Public KEY001 As String
    Public PW As String
    Public KARIPW As String
    Public SEIKIPW As String

    Public UserKeyOn As Boolean
    Public ErrorNo000 As Boolean
    Public CHECK1 As Boolean

    Public A000 As String
    Public A001, A002, A003, A004, A005, A006, A007, A008, A009, A010 As String
    Public A011, A012, A013, A014, A015, A016, A017, A018, A019, A020, A021 As String

    Public I As Integer
    Public XXX As Integer
    Public YYY As Integer
    Public PLUSZERO As Integer

    Public DateTimeStrX0001 As String
    Public DateTimeStrY00001 As String

    Public Tx As String
    Public Ty As String

    Public StartDate As String

    Public DateEnd As String

    Public LINE41 As Integer
    Public LINE42 As Integer
    Public LINE43 As Integer
    Public LINE44 As Integer
    Public LINE45 As Integer

    Public LINE46 As Integer
    Public LINE47 As Integer
    Public LINE48 As Integer
    Public LINE49 As Integer
    Public LINE50 As Integer
    Public LINE51 As Integer
    Public LINE52 As Integer
    Public LINE53 As Integer
    Public LINE54 As Integer
    Public LINE55 As Integer
    Public LINE56 As Integer
    Public LINE57 As Integer
    Public LINE58 As Integer
    Public LINE59 As Integer
    Public LINE60 As Integer

    Public DAYS As Double
    Public ENCaseNo1 As Integer
    Public ENCaseNo2 As Integer
    Public KUKEICaseNo1 As Integer
    Public KUKEICaseNo2 As Integer

    Public readValue As String

    Public DAYSFor As String
    Public UserID As String

    '配列定義
    Public D(2903) As Double
    ''' <summary>
    ''' Eleven rows (0 to 10) by three columns, one row per LINERP entry filled by LINERPDATA.
    ''' </summary>
    Public L(10, 2) As Double
    Public R(2903) As Double
    Public DT(9, 9) As Double
    ''' <summary>
    ''' Sixteen rows (0 to 15), the same count HRINGDATA fills in HRING.
    ''' </summary>
    Public SX(15, 11) As Double
    Public PR(2903) As String
    Public SOIL(10) As String
    Public LINERP(10) As String
    Public LX(10) As Double
    Public SVIEW(20) As Double
    Public HS(20) As Double
    Public M(10) As Double

    Public RN(21) As Double
    Public FIGNO(10) As Integer
    Public PRNO(10, 17) As Integer
    Public SN(20) As Double
    Public AIZ(9, 19) As Double

    Public H(9, 19) As Double
    Public LAB(3, 9) As Double
    Public VIEWX(20) As Integer
    Public VIEWY(20) As Integer
    Public TABSET(20) As Integer
    Public LINEX(40) As Integer
    Public LINEY(40) As Integer
    Public TABLEX(40) As Integer
    Public DBAR(20) As String
    Public HRING(20) As String
    Public SL(9, 34) As Double
    Public SB(20) As Double
    Public DB(51) As Double

    ''' <summary>
    ''' Two elements, B(0) and B(1).
    ''' </summary>
    Public B(1) As Integer
    Public DOATU(10, 2) As Double
    Public KIRI(9, 9) As Double
    Public KOZAI1 As String
    Public KOZAI2 As String
    Public KOZAI3 As String
    Public KOZAI4 As String
    Public KOZAI5 As String
    Public KOZAI6 As String
    Public KOZAI7 As String
    Public KOZAI8 As String

    Public BKOZAI(10) As String


    Public KOZAI(10) As String

    Public LKOZAI(10) As String


    Public KEISU(20) As Double
    ''' <summary>
    ''' Twelve by seventy-one, that is 852 Doubles, all zero until written.
    ''' </summary>
    Public SIHO(11, 70) As Double
    Public TATE(14) As Double
    Public MN(9, 49) As Double
    Public HARA(9, 49) As Double
    Public HARANO(10) As Double
    Public P15 As Double
    Public TAB(80) As String
    Public PNO As Integer
    Public LB(9, 3) As Double
    Public RING As String
    Public RA(9, 3) As Double
    Public P As Double
    Public CHP As Integer
    Public PLANXMIN As Double
    Public PLANYMIN As Double
    Public PLANX As Integer
    Public PLANY As Integer
    Public DWPXMIN As Double
    Public DWPYMIN As Double
    Public PLANSIZEX As Integer
    Public PLANSIZEY As Integer
    Public XMAX, YMAX, XMAX2, YMAX2, SSCALE, XSCALE, YSCALE As Double
    ''' <summary>
    ''' 999 while no project file has been created or opened.
    ''' </summary>
    Public NEWF As Integer = 999
    Public NEW1, NEW2, NEW3, NEW4, NEW5, NEW6 As Integer
    Public NEW7 As Integer
    Public OLD As Integer
    Public PLANXX As Integer
    Public PLANXX1, PLANXX2, PLANXX3 As Integer

    Public PLANX1 As Integer
    Public PLANX2 As Integer
    Public PLANY1 As Integer
    Public PLANY2 As Integer

    Public PLANYY As Integer
    Public PLANYY1 As Integer
    Public PLANYY2 As Integer
    Public PLANYY3 As Integer
    Public PageIndex(60, 2) As Integer
    Public PAGEONE(10) As Integer
    Public DIRE As Integer
    Public F9A As Integer
    Public F9B As Integer
    Public PRSEC As Integer
    Public PTEXT(200) As String
    Public LINE1 As Integer
    Public LINE2 As Integer
    Public LINE3 As Integer
    Public LINE4 As Integer
    Public LINE5 As Integer
    Public LINE6 As Integer
    Public LINE7 As Integer
    Public LINE8 As Integer
    Public LINE9 As Integer
    Public LINE10 As Integer
    Public LINE11 As Integer
    Public LINE12 As Integer
    Public LINE13 As Integer
    Public LINE14 As Integer
    Public LINE15 As Integer
    Public LINE16 As Integer
    Public LINE17 As Integer
    Public LINE18 As Integer
    Public LINE19 As Integer
    Public LINE20 As Integer
    Public LINE21 As Integer
    Public LINE22 As Integer
    Public LINE23 As Integer
    Public LINE24 As Integer
    Public LINE25 As Integer
    Public LINE26 As Integer
    Public LINE27 As Integer
    Public LINE28 As Integer
    Public LINE29 As Integer
    Public LINE30 As Integer
    Public LINE31 As Integer
    Public LINE32 As Integer
    Public LINE33 As Integer
    Public LINE34 As Integer
    Public LINE35 As Integer
    Public LINE36 As Integer
    Public LINE37 As Integer
    Public LINE38 As Integer
    Public LINE39 As Integer
    Public LINE40 As Integer
    Public PageCount(40) As Integer
    Public chars As Integer
    Public lines As Integer

    Public HPIC As Integer
    Public WPIC As Integer

    Public KEY_(10) As String

    Public vxslo_(220) As Double
    Public GRAP(4, 20) As String
    Public Drive, CurDrive As Char
    Public Folder, CurFolder, APPATH, GRAPPATH, GRAPPATH1, GRAPPATH2, GRAPPATH3, GRAPPATH4, GRAPPATH5, GRAPPATH6 As String
    Public GRAPPATHL, GRAPPATHR, HELPPATH As String


    Public printers, pStrings As String
    ''' <summary>
    ''' Only T_, E_, Y_ and G_ carry bounds, so they are arrays of 51 Doubles each, while GX, GX1
    ''' and GY are plain Double scalars sharing the same As clause.
    ''' </summary>
    Public T_(50), E_(50), Y_(50), G_(50), GX, GX1, GY As Double

    ''' <summary>
    ''' Private, so only this module can call it; before the call dwOSVersionInfoSize must be set to
    ''' the structure's marshalled size, and a zero return means the call failed and the other
    ''' fields are not filled.
    ''' </summary>
    Private Declare Function GetVersionExA Lib "kernel32" (ByRef lpVersionInformation As OSVERSIONINFO) As Short


    Public prifile, xprfile As String

    Public TextNo_001 As Double

    Public WAKUSEN, SEC, SECTION As Integer

    Public xprprifile As String

    ''' <summary>
    ''' All eleven flags start False.
    ''' </summary>
    Public D_T, A_T, U_T, C_T, Q_T, T_T, K_T, Q11_T, L11_T, L22_T, R33_T As Boolean

    Public MFO2, MFO3, MFO3A, MFO4, MFO41, PMFO4, MKFO4, MFO5, MFO6, MFO6A, MFO7, MFO7A, MFO7B, MFO8 As Boolean
    Public MFO8A, MFO9, MFO9D, MFO9A, MFO9B, MFO9C As Boolean


    ''' <summary>
    ''' Fields are marshalled in declaration order to the ANSI Win32 version structure: five 32-bit
    ''' integers then a 128-byte string buffer, 5 × 4 + 128 = 148 bytes, so reordering or retyping a
    ''' field breaks the call.
    ''' </summary>
    Private Structure OSVERSIONINFO
        Dim dwOSVersionInfoSize As Integer
        Dim dwMajorVersion As Integer
        Dim dwMinorVersion As Integer
        Dim dwBuildNumber As Integer
        Dim dwPlatformId As Integer
        ''' <summary>
        ''' VBFixedString serves VB file I/O, while MarshalAs ByValTStr makes the marshaller copy
        ''' the text into an inline 128-character buffer, truncating anything longer.
        ''' </summary>
        <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> Dim szCSDVersion As String
    End Structure


    Public GraphicOn As Boolean
    Public NextPage As Boolean
    Public GraphicDefault As Boolean
    Public ExcelDefault As Boolean

    Public DayOver As Double

    ''' <summary>
    ''' Win32 CBT hook used to catch a message box as it is activated (see CBTProc in the forms).
    ''' </summary>
    Public Const WH_CBT As Integer = 5
    ''' <summary>
    ''' The code a CBT hook procedure receives when a window is about to be activated; it equals
    ''' WH_CBT only by coincidence, since one is a hook type and the other a notification code.
    ''' </summary>
    Public Const HCBT_ACTIVATE As Integer = 5

    ''' <summary>
    ''' The A alias selects the ANSI export; nIndex is a Win32 window-data index and the result is
    ''' the value stored there for hWnd.
    ''' </summary>
    Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr

    ''' <summary>
    ''' Passing this id as dwThreadId to SetWindowsHookEx limits the hook to windows created on the
    ''' calling thread.
    ''' </summary>
    Declare Function GetCurrentThreadId Lib "kernel32" () As Integer

    ''' <summary>
    ''' Returns the hook handle, or zero on failure; the delegate passed as lpfn must stay
    ''' referenced from managed code until UnhookWindowsHookEx runs, because once garbage-collected
    ''' the native side would call a freed thunk.
    ''' </summary>
    Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExA" _
        (ByVal idHook As Integer, ByVal lpfn As tagCBTProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As Integer

    ''' <summary>
    ''' Takes the handle returned by SetWindowsHookEx and returns nonzero on success; each installed
    ''' hook needs one matching call, after which the delegate may be released.
    ''' </summary>
    Declare Function UnhookWindowsHookEx Lib "user32" (ByVal hHook As Integer) As Integer

    ''' <summary>
    ''' Names of the liner plates, in the row order of L.
    ''' </summary>
    Public Sub LINERPDATA()
        ' Fills all eleven slots 0 to 10; several names repeat (1 and 7, 5 and 8, 9 and 10), so a
        ' name does not identify a row and lookups must go by index.
        LINERP(0) = "t=2.7㎜"
        LINERP(1) = "t=3.2㎜"
        LINERP(2) = "t=4.0㎜"
        LINERP(3) = "t=4.5㎜"
        LINERP(4) = "t=5.3㎜"
        LINERP(5) = "t=6.0㎜"
        LINERP(6) = "t=7.0㎜"
        LINERP(7) = "t=3.2㎜"
        LINERP(8) = "t=6.0㎜"
        LINERP(9) = "B=175㎜"
        LINERP(10) = "B=175㎜"
    End Sub

    ''' <summary>
    ''' Names of the ring and support H-sections, in the row order of SX.
    ''' </summary>
    Public Sub HRINGDATA()
        ' Fills slots 0 to 15 of the 21-slot array, leaving 16 to 20 as Nothing; entries 9 to 13
        ' repeat the dimensions of 4 to 8 with a suffix, so one size string can occur at two
        ' indices.
        HRING(0) = "H-100×100×6/8"
        HRING(1) = "H-125×125×6.5/9"
        HRING(2) = "H-150×150×7/10"
        HRING(3) = "H-175×175×7.5/11"
        HRING(4) = "H-200×200×8/12"
        HRING(5) = "H-250×250×9/14"
        HRING(6) = "H-300×300×10/15"
        HRING(7) = "H-350×350×12/19"
        HRING(8) = "H-400×400×13/21"
        HRING(9) = "H-200×200×8/12孔"
        HRING(10) = "H-250×250×9/14孔"
        HRING(11) = "H-300×300×10/15孔"
        HRING(12) = "H-350×350×12/19孔"
        HRING(13) = "H-400×400×13/21孔"
        HRING(14) = "H-500×500×25/25孔"
        HRING(15) = "H-502×475×25/25孔"
    End Sub


End Module
