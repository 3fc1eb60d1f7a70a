' Declares bit-flag enums for SellFactor; each member is a distinct power of two, so states
' combine with Or and are tested by masking with And.
Imports AccData
Imports BankReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls.UI
Imports Tools
Imports CuFrm = Tools.BaseForm
Partial Public Class SellFactor
    Implements IDisposable

    <Flags()>
    Public Enum FormFlags
        ''' <summary>
        ''' Zero means no flag is set, so masking a value with None always yields zero.
        ''' </summary>
        None = 0
        FactorGenerated = 1
        FactorDestinitionIsBuyer = 2
        FactorSellerIsFormSeller = 4
        ManualState = 8
        DocGenerated = 16
    End Enum

    <Flags()>
    Public Enum TruckFlags
        None = 0
        DocDeleted = 2
    End Enum

End Class
