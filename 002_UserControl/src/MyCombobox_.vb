''' <summary>The combo box the configuration forms place; it behaves as a plain ComboBox.</summary>
Public Class MyCombobox_
    Inherits System.Windows.Forms.ComboBox
End Class
