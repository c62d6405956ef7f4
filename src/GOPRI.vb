' Partial Windows Forms class that declares print-preview, print-document, page-setup, print and
' font dialog components alongside text, button, combo and numeric controls, plus integer, font
' and string-format fields for print work. The constructor builds the layout through
' InitializeComponent, and Dispose releases the component container before the base form's
' cleanup.
Imports System.Drawing.Printing
Imports System
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these components' events with Handles clauses.
    ''' </summary>
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox0001 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog

    ''' <summary>
    ''' Created once per form instance as part of field initialization, before the constructor body
    ''' runs.
    ''' </summary>
    Dim PPrintSetting As New PageSettings 'PageSettings 클래스의 새로운 인스턴스를 생성
    ''' <summary>
    ''' These integer fields start at zero and are not assigned in the code shown here.
    ''' </summary>
    Dim AXXX As Integer
    Dim AYYY As Integer
    Dim BXXX As Integer
    Dim BYYY As Integer
    Dim BPNOM As Integer
    Dim BPNON As Integer
    Dim CXXX As Integer
    Dim CYYY As Integer
    Dim XXTOP As Integer
    Dim YYTOP As Integer
    Dim XXWIDTH As Integer
    Dim YYHEIGHT As Integer
    Dim XXBOTTOM As Integer
    Dim YYBOTTOM As Integer
    Dim PAPERSIZEWIDTH As Integer
    Dim PAPERSIZEHEIGHT As Integer
    ''' <summary>
    ''' Each StringFormat starts with default near alignment.
    ''' </summary>
    Dim stringFormat01 As New StringFormat
    Dim stringFormat02 As New StringFormat
    Dim stringFormat03 As New StringFormat
    ''' <summary>
    ''' Font fields hold Nothing until assigned.
    ''' </summary>
    Dim FONTST As Font
    Dim FONTAP As Font
    Dim FONTMP As Font
    Dim FONTSP As Font
    Dim FONTA As Font
    Dim FONTB As Font
    Dim FONTC As Font
    Dim NYYA As Integer
    Dim NYYB As Integer
    Dim NXXA As Integer
    Dim NXXB As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 는 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, and only when it exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case so the form's own resources are freed.
        MyBase.Dispose(disposing)
    End Sub
End Class
