Partial Public Class POSForm
    Inherits AccWin.AccTools.BaseForm

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public InitialID As Long = -1

    Public ShowingData As Boolean = False
    ''' <summary>
    ''' Dim at class level makes these Private, so only this class and its partial files see them,
    ''' unlike the Public flags above.
    ''' </summary>
    Dim BypassKey As Boolean = False
    Dim IChangingSum As Boolean = False

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on an explicit Dispose call; from a finalizer, other managed objects may already be
        ' finalized and must not be touched.
        If disposing Then
            ' components can be Nothing, so it is checked before Dispose is called.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths, so BaseForm always releases its own resources after this form's
        ' container.
        MyBase.Dispose(disposing)
    End Sub

End Class
