''' <summary>
''' What the screens share for their controls.
''' </summary>
Module VOficina

    ''' <summary>Shows the button ready to be clicked.</summary>
    Public Sub btnMostrar(boton As Button)
        boton.Visible = True
        boton.Enabled = True
    End Sub

End Module
