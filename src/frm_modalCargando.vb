''' <summary>The small loading window that miBackWorker shows while a screen works.</summary>
Public Class frm_modalCargando

End Class
