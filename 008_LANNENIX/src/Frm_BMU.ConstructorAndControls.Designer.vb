Partial Class Frm_BMU
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents ComboBox1 As UserControl.MyCombobox_
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents num19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num27 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num28 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num29 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num31 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num51 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num52 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num53 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num54 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num55 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num56 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num57 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num58 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num59 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num60 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num61 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num62 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num63 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num64 As System.Windows.Forms.NumericUpDown
End Class
