''' <summary>
''' Shows frm_modalCargando while a screen's work runs. The screens do that work on the UI thread
''' right after IniciarModal, so the window is shown without blocking and the pending messages
''' are handled once so that it is painted before the work starts.
''' </summary>
Public Class miBackWorker

    Private _modal As frm_modalCargando

    ''' <summary>Shows the loading window; n, the kind of wait (the screens give 2), doesn't change it.</summary>
    Public Sub IniciarModal(n As Integer)
        CancelarModal()
        _modal = New frm_modalCargando()
        _modal.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Closes the loading window; does nothing when none is shown.</summary>
    Public Sub CancelarModal()
        If _modal Is Nothing Then Return
        _modal.Close()
        _modal = Nothing
    End Sub

End Class
