Partial Class GOPRI
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrintDocument3 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument4 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument5 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument6 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument7 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument8 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument9 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument10 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument11 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument12 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument13 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument14 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument15 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument16 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument17 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument18 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument19 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument20 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ButtonFA As System.Windows.Forms.Button
    Friend WithEvents ButtonFC As System.Windows.Forms.Button
    Friend WithEvents ButtonFB As System.Windows.Forms.Button
    Friend WithEvents GroupBoxC2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxCS As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownCY As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCX As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelC2 As System.Windows.Forms.Label
    Friend WithEvents LabelC1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxB2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxBS As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownBY As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownBX As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelB2 As System.Windows.Forms.Label
    Friend WithEvents LabelB1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxS1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxC As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxCB As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxC As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxCU As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonC As System.Windows.Forms.Button
    Friend WithEvents ComboBoxC As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxC As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxB As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxBB As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBU As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonB As System.Windows.Forms.Button
    Friend WithEvents ComboBoxB2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxB1 As System.Windows.Forms.ComboBox

End Class
