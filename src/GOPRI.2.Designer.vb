Partial Class GOPRI
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxB As CheckBox
    Friend WithEvents GroupBoxA As GroupBox
    Friend WithEvents CheckBoxAB As CheckBox
    Friend WithEvents CheckBoxAU As CheckBox
    Friend WithEvents ButtonA As Button
    Friend WithEvents ComboBoxA2 As ComboBox
    Friend WithEvents ComboBoxA1 As ComboBox
    Friend WithEvents CheckBoxA As CheckBox
    Friend WithEvents GroupBoxA2 As GroupBox
    Friend WithEvents CheckBoxAS As CheckBox
    Friend WithEvents NumericUpDownAY As NumericUpDown
    Friend WithEvents NumericUpDownAX As NumericUpDown
    Friend WithEvents LabelA2 As Label
    Friend WithEvents LabelA1 As Label
    Friend WithEvents DateTimePickerA As DateTimePicker
    Friend WithEvents FontDialogA As FontDialog
    Friend WithEvents FontDialogB As FontDialog
    Friend WithEvents FontDialogC As FontDialog
    Friend WithEvents Button4 As Button
    Friend WithEvents PrintDocument21 As Printing.PrintDocument
    Friend WithEvents PrintDocument22 As Printing.PrintDocument
    Friend WithEvents PrintDocument23 As Printing.PrintDocument
    Friend WithEvents Button6 As Button
    Friend WithEvents PrintDocument24 As Printing.PrintDocument
    Friend WithEvents PrintDocument25 As Printing.PrintDocument
    Friend WithEvents PrintDocument26 As Printing.PrintDocument
    Friend WithEvents PrintDocument27 As Printing.PrintDocument
    Friend WithEvents PrintDocument28 As Printing.PrintDocument
    Friend WithEvents PrintDocument29 As Printing.PrintDocument
    Friend WithEvents PrintDocument30 As Printing.PrintDocument
    Friend WithEvents PrintDocument31 As Printing.PrintDocument
    Friend WithEvents PrintDocument32 As Printing.PrintDocument
    Friend WithEvents PrintDocument33 As Printing.PrintDocument
    Friend WithEvents PrintDocument34 As Printing.PrintDocument
    Friend WithEvents ListBox1 As ListBox
End Class
