'''<summary>
'''The strongly typed class of the portrait phone book report, the portrait counterpart of
'''rptPhoneBookLandscape.
'''</summary>
Public Class rptPhoneBook2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return ("rptPhoneBook2.rpt")
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return ("AccWin.AccTools.rptPhoneBook2.rpt")
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
