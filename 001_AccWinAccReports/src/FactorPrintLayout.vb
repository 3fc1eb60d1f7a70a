Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' What FactorPrint and FactorPrintM share about their layouts: which item a click lands on, and
''' the printer paper for a layout's paper size.
''' </summary>
Friend Module FactorPrintLayout

    ''' <summary>
    ''' The smallest layout rectangle holding P (millimetres, margin-relative), as a value of
    ''' ItemsType: item X is the field XLoc (or X) of the definition, DateOf being DateLoc. The
    ''' column and row rules have no rectangle; they are reached with Ctrl+arrow. 0 (None) if none.
    ''' </summary>
    Function HitTest(ByVal Definition As Object, ByVal ItemsType As Type, ByVal P As Point) As Integer
        Dim Best As Integer = 0, BestArea As Long = Long.MaxValue
        For Each Name As String In [Enum].GetNames(ItemsType)
            Dim Field As String = Name.Replace("DateOf", "Date")
            Dim f As FieldInfo = If(Definition.GetType.GetField(Field & "Loc", BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase),
                                   Definition.GetType.GetField(Field, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase))
            If f Is Nothing OrElse f.FieldType IsNot GetType(Rectangle) Then Continue For
            Dim r As Rectangle = CType(f.GetValue(Definition), Rectangle)
            If r.Contains(P) AndAlso CLng(r.Width) * r.Height < BestArea Then
                BestArea = CLng(r.Width) * r.Height
                Best = CInt([Enum].Parse(ItemsType, Name))
            End If
        Next
        Return Best
    End Function

    ''' <summary>
    ''' Paper is width by height in millimetres: A5, A4 and A3 by their sides (swapped sides mean
    ''' landscape), anything else a custom paper.
    ''' </summary>
    Sub SetPaper(ByVal Settings As PrinterSettings, ByVal Paper As Size)
        Dim Kinds As New Dictionary(Of Size, PaperKind) From {{New Size(148, 210), PaperKind.A5}, {New Size(210, 297), PaperKind.A4}, {New Size(297, 420), PaperKind.A3}}
        Dim Upright As New Size(Math.Min(Paper.Width, Paper.Height), Math.Max(Paper.Width, Paper.Height))
        Settings.DefaultPageSettings.Landscape = Paper.Width > Paper.Height AndAlso Kinds.ContainsKey(Upright)
        If Not Kinds.ContainsKey(Upright) Then
            Settings.DefaultPageSettings.PaperSize = New PaperSize("Custom", CInt(Paper.Width * 100 / 25.4), CInt(Paper.Height * 100 / 25.4))
            Exit Sub
        End If
        For Each item As PaperSize In Settings.PaperSizes
            If item.Kind = Kinds(Upright) Then
                Settings.DefaultPageSettings.PaperSize = item
                Exit For
            End If
        Next
    End Sub
End Module
