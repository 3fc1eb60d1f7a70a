''' <summary>
''' The search box above a list. OnSorted is handed with the text to the grid's RowsFilter.
''' </summary>
<CLSCompliant(True)>
Public Class UcSearchBox
    Inherits SearchBox

    Public Property OnSorted As Boolean
End Class
