Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports ComponentFactory.Krypton.Toolkit

<CLSCompliant(True)>
Partial Public Class BaseFormKryp
    Inherits KryptonForm

    ''' <summary>
    ''' این پروپرتی در فرم آیتم - شرایط فاکتور - انواع خدمات - گروه های خدمات - لیست قیمت ها - محل نگهداری تعریف شده و عدم تغییر ، رنگ فرم ثابت خواهد ماند
    ''' </summary>
    ''' <value>ComponentFactory.Krypton.Toolkit.KryptonPalette</value>
    ''' <returns>Returns ComponentFactory.Krypton.Toolkit.KryptonPalette</returns>
    Public WithEvents BasePalette As KryptonPalette

    Private components As System.ComponentModel.IContainer
    Private StandardNavigation As Boolean
    Private CloseFormOnEsc As Boolean = True
    Private ProcessKeysValue As Boolean = True
    Private BypassKey As Boolean = False
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    Private InheritedOnKeyDown As OnKeyDownType

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on explicit disposal, never during a finalizer
        ' pass.
        If disposing Then
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Any exception from the base disposal is discarded, so this Dispose never throws from
        ' that call.
        Try
            MyBase.Dispose(disposing)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub New()
        Me.InitializeComponent()
        ' This is a Shared setting, so it turns off cross-thread checks for every control in
        ' the process, not just this form, and runs again on each construction.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
    End Sub

End Class
