''' <summary>
''' Holds program-wide display, report and behaviour options as shared mutable fields, so every form
''' and report reads and writes the same values without creating an instance. The fields start at
''' fixed defaults and change only when other code assigns them. SaveSetting and LoadSetting work
''' only on My.Settings and never copy values to or from these fields. Any code that wants these
''' values persisted must move them into My.Settings itself before saving, or read them back after
''' loading.
''' </summary>
Public Class AccToolsSettings
    Public Shared LogStackTrace As Boolean = False
    Public Shared ReportPaperOrient As Integer = 1
    ''' <summary>
    ''' Has no initializer, so it starts at 0 until something assigns it.
    ''' </summary>
    Public Shared WaitMessageTime As Integer

#Region "0.ACC LIST COMPONENTS"
    ''' <summary>
    ''' Every colour in this class starts as Black, so foreground and background colours match until
    ''' real values are assigned.
    ''' </summary>
    Public Shared ListBackgroundColor As Color = Color.Black
    ''' <summary>
    ''' Each Font field holds one shared object that every reader receives, so disposing it affects
    ''' all users, while assigning a new Font only affects reads made afterwards.
    ''' </summary>
    Public Shared ListHeaderFont As New Font("Arial", 12, FontStyle.Regular)
    Public Shared ListLocationColor As Color = Color.Black
    Public Shared ListBodyFont As New Font("Arial", 12, FontStyle.Regular)
    Public Shared ListAlternationgBackColor As Color = Color.Black
    Public Shared ListBackColor As Color = Color.Black
    Public Shared ListForeColor As Color = Color.Black
    Public Shared ListGridLineColor As Color = Color.Black
    Public Shared ListHeaderBackColor As Color = Color.Black
    Public Shared ListHeaderForeColor As Color = Color.Black
    Public Shared ListSelectionBackColor As Color = Color.Black

    Public Shared ListSelectionColor1 As Color = Color.Black
    Public Shared ListSelectionColorRed As Color = Color.Black

    ''' <summary>
    ''' Unlike most flags here, these visibility filters default to True, so every account category
    ''' is shown until one is switched off.
    ''' </summary>
    Public Shared AccListShowTypeNone As Boolean = True
    Public Shared AccListShowPayable As Boolean = True
    Public Shared AccListShowReceivable As Boolean = True
    Public Shared AccListShowCompany As Boolean = True
    Public Shared AccListShowPerson As Boolean = True
    Public Shared AccListShowWarehouse As Boolean = True
    Public Shared AccListShowPayment As Boolean = True

    Public Shared ListSelectionForeColor As Color = Color.Black

    Public Shared SumUnreciveableCheque As Boolean = False
    Public Shared SumofPreviusePage As Boolean = False
    Public Shared SumNonCashedCheque As Boolean = False

    Public Shared AutoResizeLists As Boolean = False
    Public Shared DocSearchPanelcbPermanent As Boolean = False
    Public Shared DocSearchPanelcbNote As Boolean = False
    Public Shared StandardizeText As Boolean = False
    Public Shared DocSearchPanelcbNormal As Boolean = False
    Public Shared DocSearchPanelcbInitial As Boolean = False
    Public Shared DocSearchPanelcbEnd As Boolean = False
    Public Shared DocSearchPanelcbDocDescription As Boolean = False
    Public Shared DocSearchPanelcbAccDescription As Boolean = False

    Public Shared FontOfNumbersInReports As New Font("Arial", 12, FontStyle.Regular)
    Public Shared FontOfTextsInReports As New Font("Arial", 12, FontStyle.Regular)
    Public Shared FontOfMainTitleInReports As New Font("Arial", 12, FontStyle.Regular)
    Public Shared FontOfCoNameInReports As New Font("Arial", 12, FontStyle.Regular)
    Public Shared FontOfTitlesInReports As New Font("Arial", 12, FontStyle.Regular)
    Public Shared FontOfSumsInReports As New Font("Arial", 12, FontStyle.Regular)
    Public Shared FontOfSignsInReports As New Font("Arial", 12, FontStyle.Regular)

    Public Shared ShowOrders As Boolean = False

#End Region

    ''' <summary>
    ''' Has no initializer, so it is Nothing until assigned.
    ''' </summary>
    Public Shared LetterEnd As String


    Public Shared DocSearchPanelcbItemDescription As Boolean = False
    Public Shared AccSellFactorTypeVisable As Boolean = False

    Public Shared ListSelectionColor3 As Color = Color.Black
    Public Shared ListSelectionColor4 As Color = Color.Black
    Public Shared ListSelectionColor2 As Color = Color.Black

    Public Shared UseCombinedReports As Boolean = False
    Public Shared StandardBooks As Boolean = False

    Public Shared ReportBackColor As Color = Color.Black
    Public Shared ReportLabel As Color = Color.Black
    Public Shared ReportValue As Color = Color.Black

    Public Shared WareChangeTotal As Boolean = False
    Public Shared FactorUseMeanPriceInOutput As Boolean = True
    Public Shared cbFactorUseUnit2 As Boolean = True
    Public Shared CanChangeAccCode As Boolean = False

    ''' <summary>
    ''' All column widths default to 0 until assigned.
    ''' </summary>
    Public Shared AccListCodeWidth As Integer = 0
    Public Shared AccListCreditWidth As Integer = 0
    Public Shared AccListDebitWidth As Integer = 0
    Public Shared AccListTitleWidth As Integer = 0
    Public Shared AccListCommittteeWidth As Integer = 0
    Public Shared AccListRemCreditWidth As Integer = 0
    Public Shared AccListRemDebitWidth As Integer = 0
    Public Shared AccListTypeWidth As Integer = 0

    ''' <summary>
    ''' Writes the current My.Settings values to the user's configuration store and does not touch
    ''' the shared fields above.
    ''' </summary>
    Public Shared Sub SaveSetting()
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Replaces the in-memory My.Settings values with the last saved ones, discarding unsaved
    ''' changes, and leaves the shared fields unchanged.
    ''' </summary>
    Public Shared Sub LoadSetting()
        My.Settings.Reload()
    End Sub
End Class
