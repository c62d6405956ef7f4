' Part of form GOPRI, holding handlers that keep DateTimePickerA set to today's date on each timer
' tick, let the user choose three fonts through font dialogs and then re-run PageSet, and jump to
' a page chosen in ListBox1. Each font button handler follows the same sequence: show its dialog,
' then call PageSet and Me.Show. The list box handler sets NumericUpDown1 before calling PageSet.
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Windows.Forms

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each tick puts today's date back into the picker. The picker follows a midnight rollover
    ''' while the form stays open, and any other date picked there lasts only until the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        DateTimePickerA.Value = Today
    End Sub

    ''' <summary>
    ''' The two Try blocks are separate, so PageSet and Me.Show still run when the dialog throws.
    ''' The dialog result is not checked, so after Cancel, PageSet uses the font FontDialogA already
    ''' held. ShowEffects adds underline, strikeout and colour choices.
    ''' </summary>
    Private Sub ButtonFA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFA.Click
        Try
            FontDialogA.ShowEffects = True
            FontDialogA.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            PageSet()
            Me.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as ButtonFA_Click, applied to FontDialogB.
    ''' </summary>
    Private Sub ButtonFB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFB.Click
        Try
            FontDialogB.ShowEffects = True
            FontDialogB.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            PageSet()
            Me.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as ButtonFA_Click, applied to FontDialogC.
    ''' </summary>
    Private Sub ButtonFC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFC.Click
        Try
            FontDialogC.ShowEffects = True
            FontDialogC.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            PageSet()
            Me.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CheckBoxA_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxA.CheckedChanged
    End Sub

    ''' <summary>
    ''' Val reads only leading digits, so an item "12: Title" gives 12 and an item that starts with
    ''' text gives 0, which must also lie within the control's range.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim str As Object
        str = ListBox1.SelectedItem
        ' The page number is read up to the ":" of the item. Setting Value outside the control's
        ' Minimum and Maximum throws ArgumentOutOfRangeException.
        NumericUpDown1.Value = Val(str)
        ' Setting Value to a different number also raises NumericUpDown1.ValueChanged before
        ' PageSet runs here.
        PageSet()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
