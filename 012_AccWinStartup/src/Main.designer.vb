Partial Class Main
    Inherits AccWin.AccTools.BaseFormKryp

    Friend WithEvents pnlMain As Panel
    Friend WithEvents pnlKeys As Panel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnNew As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents cbYears As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents btnRefresh As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSelectDBServer As Telerik.WinControls.UI.RadButton
    Friend WithEvents ttipMain As ToolTip
    Friend WithEvents cbUse64bit As CheckBox
    Friend WithEvents lstYears As Telerik.WinControls.UI.RadListControl
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents pnlKeys2 As Panel
    Friend WithEvents btnSort As Telerik.WinControls.UI.RadButton

    Public Structure DatabaseInfo
        Public Name As String
        Public Year As Integer
        Public Text As String
    End Structure
End Class
