Partial Class Form5
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox5 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox6 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox7 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox8 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox9 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox10 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox11 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox12 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox13 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox14 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox15 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox16 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox17 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox18 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox19 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox20 As System.Windows.Forms.CheckedListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
