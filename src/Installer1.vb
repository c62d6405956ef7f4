' Setup-time installer that, once the base install has run, records a trial period for the current
' user in the registry through RegistryDate. The start date and the date 30 days later are saved
' as UTF-16 byte arrays of yyyyMMdd strings. Install enables Timer1 and then reaches RegistryDate
' through Button2_Click, which takes no arguments. Most other private subs in the Code Load region
' have empty bodies.
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Diagnostics
Imports System.Security
Imports System.Security.Cryptography
Imports System.Drawing
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Windows
Imports System.Windows.Forms
Imports System.Data.Sql
Imports System.Data.SqlClient

<RunInstaller(True)> Public Class Installer1
    Inherits System.Configuration.Install.Installer

    Private CheckError As Boolean
    Private SecondMake As Boolean
    Private SecondMakeR As Boolean
    Private ErrorNo00101 As Boolean
    Private ErrorNo00102 As Boolean
    Private ErrorNo00103 As Boolean
    Private ErrorNo00104 As Boolean
    Private ErrorNo00105 As Boolean
    Private ErrorNo66601 As Boolean
    Private ErrorNo66602 As Boolean
    Private ErrorNo66605 As Boolean
    Private ErrorNo66606 As Boolean
    Private [Todaysdate01], [Todaysdate02] As String
    ''' <summary>
    ''' Start and end dates as yyyyMMdd text. Only RegistryDate assigns them, and only when it
    ''' writes new values.
    ''' </summary>
    Private [DateTimeStrX00001] As String
    Private [DateTimeStrY00001] As String
    Private components As IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The container that owns Timer1 is released only on an explicit Dispose call (disposing
    ''' True), not from a finalizer. The base class is disposed in both cases.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If (disposing) AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    End Sub

    ''' <summary>
    ''' Created in InitializeComponent and added to components, so Dispose also disposes it.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' MyBase.Install runs first, so if it throws, no dates are written.
    ''' </summary>
    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)
        MyBase.Install(stateSaver)
        Timer1.Enabled = True
        Button2_Click()
    End Sub

#Region "Code Load"

    Private Sub Button2_Click()
        RegistryDate()
    End Sub

    Private Sub RegistryDateAlpha()
    End Sub

    Private Sub LoadingDateCheckALPHACreater()
    End Sub

    ''' <summary>
    ''' 試用期間 (Key01 開始日, Key02 終了日 = 30 日後) を LoginForm1.StartEndDate と同じ形で登録する。
    ''' 登録済みのときはそのまま (再インストールで試用期間を始め直さない)。
    ''' </summary>
    Private Sub RegistryDate()
        ' CreateSubKey opens the key if it exists and creates it otherwise, in both cases with
        ' write access, which SetValue needs.
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Contoso\LINER1")
        ' Only Key02 is checked. If Key01 exists without Key02, both values are rewritten with new
        ' dates.
        If regkey.GetValue("Key02") Is Nothing Then
            DateTimeStrX00001 = Today.Date.ToString("yyyyMMdd")
            ' DateAdd with "d" counts calendar days across month and year ends. A start on day 15
            ' of a 31-day month gives day 14 of the next month.
            DateTimeStrY00001 = DateAdd("d", 30, Today.Date).ToString("yyyyMMdd")
            ' A byte array is stored as a binary value. The "Unicode" encoding writes UTF-16
            ' little-endian with no byte-order mark, so 8 characters become 16 bytes, and readers
            ' must decode with the same encoding.
            regkey.SetValue("Key01", System.Text.Encoding.GetEncoding("Unicode").GetBytes(DateTimeStrX00001))
            regkey.SetValue("Key02", System.Text.Encoding.GetEncoding("Unicode").GetBytes(DateTimeStrY00001))
        End If
        ' Close releases the key handle. An exception from SetValue propagates out of Install
        ' instead of reaching this line.
        regkey.Close()
    End Sub

    Private Sub Button3_Click()
    End Sub

    Private Sub ErrorMsgBox()
    End Sub

    Private Sub ErrorMsgBoxClear()
    End Sub

    Private Sub RegistryDateAlphaA()
    End Sub

    Private Sub LoadingDateCheckALPHA()
    End Sub

    Private Sub RegistryDateA()
    End Sub

#End Region

End Class
