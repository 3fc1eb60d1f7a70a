''' <summary>
''' The number box that the forms place for years, counts and amounts.
''' </summary>
<CLSCompliant(True)>
Public Class azNumericUpDown
    Inherits System.Windows.Forms.NumericUpDown
End Class
