''' <summary>
''' The data sets of the client reports; only the table that the CFDI invoice report takes.
''' </summary>
Public Class dsClientes
    Inherits DataSet

    ''' <summary>One row per invoice line: the invoice's stamp, issuer, client and totals, the line, the amount in words and the QR image (qr, bytes).</summary>
    Public Class RptCFDI_33ADataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("RptCFDI_33A")
            For Each columna In {
                "uuid", "fechatimbrado", "sellocfd", "sellosat", "nocertificado", "nocertificadosat", "cadenasat",
                "nombreempresa", "detalle1", "telefonoempresa", "detalle2", "rfcempresa", "lugarexpedicion", "regimenfiscal",
                "usocfdi", "metodopago", "formapago", "noctapago", "moneda", "tcambio", "observaciones", "tipodocto",
                "seriefiscal", "folio", "fecha", "movimiento", "id_cliente", "nombre", "rfc", "direccion", "entrecalles",
                "colonia", "ciudad", "edo", "pais", "cp", "tipocredito", "plazo", "fechavence", "concepto", "id_vendedor",
                "nombrevendedor", "emailvendedor", "c_claveprodserv", "c_claveunidad", "articulo", "descripcion", "unidadvta",
                "cantidad", "precioventa", "importeart", "ivaart", "impuesto", "impuestoart", "descuentoart", "subtotalart",
                "subtotal", "impuestos", "descuentos", "total", "renglones", "caso", "serviciotaller", "mecanico",
                "Cfdi_TipoRelacion", "CFDI_Rel", "ImporteconLetra"}
                Columns.Add(columna, GetType(String))
            Next
            Columns.Add("qr", GetType(Byte()))
        End Sub
    End Class

End Class
