''' <summary>
''' The SAT's catalogues (currencies, ...) that the screens offer in their combos.
''' </summary>
Module CatalogosSAT

    ''' <summary>Fills the combo with the catalogue ("MONEDA": currency codes such as MXN as values); todas adds "TODAS" first.</summary>
    Public Sub pubRellenarCboCatalogos(combo As ComboBox, catalogo As String, todas As Boolean)
        LlenaCombo(combo, todas, LeeSP("dbo.SAT_SP_Catalogos", "@Catalogo", catalogo))
    End Sub

End Module
