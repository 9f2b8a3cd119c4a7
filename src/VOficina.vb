''' <summary>
''' Helpers that the screens share for their filter lists and buttons.
''' </summary>
Module VOficina

    ''' <summary>Gives the table the one String column "valor" that the screens fill with the selected keys.</summary>
    Public Sub CrearDtTempString(dt As DataTable)
        dt.Columns.Add("valor", GetType(String))
    End Sub

    ''' <summary>Selects every item of the list.</summary>
    Public Sub seleccionarTodo(lista As ListBox)
        For i = 0 To lista.Items.Count - 1
            lista.SetSelected(i, True)
        Next
    End Sub

    ''' <summary>Shows the button ready to be clicked.</summary>
    Public Sub btnMostrar(boton As Button)
        boton.Visible = True
        boton.Enabled = True
    End Sub

End Module
