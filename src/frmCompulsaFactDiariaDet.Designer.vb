<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompulsaFactDiariaDet
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompulsaFactDiariaDet))
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabGral = New System.Windows.Forms.TabPage()
        Me.GridGral = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDebeC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHaberC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDifDebe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDifHaber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabDet = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMovto_Rel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha_MovtoRel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAnio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAnioMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNomVendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNomCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDivision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFamilia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoDocto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFolio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcapo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.collitros = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImpconIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImp_Sin_Iva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCosto_Canc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFechaCanc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPolizaV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNumeroV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_CtaCtbV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDebeV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHaberV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPolizaA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerieA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNumeroA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_CtaCtbA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDebeA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHaberA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.chkDetxSucursal = New System.Windows.Forms.CheckBox()
        Me.CboSucursalConsulta = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CboMoneda = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboOrdenConsulta = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BtnBuscarCliente = New System.Windows.Forms.Button()
        Me.txtNombreCliente = New System.Windows.Forms.TextBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.DpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.BtnExporta_a_Excel = New System.Windows.Forms.Button()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.SSTab.SuspendLayout()
        Me.TabGral.SuspendLayout()
        CType(Me.GridGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDet.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabGral)
        Me.SSTab.Controls.Add(Me.TabDet)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Margin = New System.Windows.Forms.Padding(4)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1045, 305)
        Me.SSTab.TabIndex = 14
        '
        'TabGral
        '
        Me.TabGral.Controls.Add(Me.GridGral)
        Me.TabGral.Location = New System.Drawing.Point(4, 25)
        Me.TabGral.Name = "TabGral"
        Me.TabGral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGral.Size = New System.Drawing.Size(1037, 276)
        Me.TabGral.TabIndex = 1
        Me.TabGral.Text = "General"
        Me.TabGral.UseVisualStyleBackColor = True
        '
        'GridGral
        '
        Me.GridGral.AllowUserToAddRows = False
        Me.GridGral.AllowUserToDeleteRows = False
        Me.GridGral.BackgroundColor = System.Drawing.Color.White
        Me.GridGral.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridGral.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridGral.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.ColCta, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.ColDebeC, Me.ColHaberC, Me.ColDifDebe, Me.ColDifHaber})
        Me.GridGral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGral.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridGral.Location = New System.Drawing.Point(3, 3)
        Me.GridGral.Margin = New System.Windows.Forms.Padding(4)
        Me.GridGral.Name = "GridGral"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridGral.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridGral.Size = New System.Drawing.Size(1031, 270)
        Me.GridGral.TabIndex = 2
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.HeaderText = "Sucursal"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 92
        '
        'ColCta
        '
        Me.ColCta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCta.HeaderText = "Id_Cuenta"
        Me.ColCta.Name = "ColCta"
        Me.ColCta.Width = 101
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn40.HeaderText = "Debe"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Width = 71
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn41.HeaderText = "Haber"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Width = 76
        '
        'ColDebeC
        '
        Me.ColDebeC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDebeC.HeaderText = "Debe Conta"
        Me.ColDebeC.Name = "ColDebeC"
        Me.ColDebeC.Width = 112
        '
        'ColHaberC
        '
        Me.ColHaberC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHaberC.HeaderText = "Haber Conta"
        Me.ColHaberC.Name = "ColHaberC"
        Me.ColHaberC.Width = 117
        '
        'ColDifDebe
        '
        Me.ColDifDebe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDifDebe.HeaderText = "Dif Debe"
        Me.ColDifDebe.Name = "ColDifDebe"
        Me.ColDifDebe.Width = 92
        '
        'ColDifHaber
        '
        Me.ColDifHaber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDifHaber.HeaderText = "Dif Haber"
        Me.ColDifHaber.Name = "ColDifHaber"
        Me.ColDifHaber.Width = 97
        '
        'TabDet
        '
        Me.TabDet.Controls.Add(Me.Grid)
        Me.TabDet.Location = New System.Drawing.Point(4, 25)
        Me.TabDet.Margin = New System.Windows.Forms.Padding(4)
        Me.TabDet.Name = "TabDet"
        Me.TabDet.Padding = New System.Windows.Forms.Padding(4)
        Me.TabDet.Size = New System.Drawing.Size(1037, 276)
        Me.TabDet.TabIndex = 0
        Me.TabDet.Text = "Detallado"
        Me.TabDet.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColMovimiento, Me.ColMovto_Rel, Me.ColOC, Me.ColSucursal, Me.ColFecha, Me.ColFecha_MovtoRel, Me.ColAnio, Me.ColMes, Me.ColDia, Me.ColAnioMes, Me.ColId_Vendedor, Me.ColNomVendedor, Me.ColId_Cliente, Me.ColNomCliente, Me.ColDivision, Me.ColDepto, Me.ColFamilia, Me.CoArticulo, Me.ColDescripcion, Me.ColUM, Me.ColTipoDocto, Me.ColFolio, Me.ColCantidad, Me.colcapo, Me.collitros, Me.ColPrecio, Me.ColIva, Me.ColImpconIva, Me.ColImp_Sin_Iva, Me.ColCosto, Me.ColCosto_Canc, Me.ColEstatus, Me.ColFechaCanc, Me.ColPolizaV, Me.ColSerieV, Me.ColNumeroV, Me.ColId_CtaCtbV, Me.ColDebeV, Me.ColHaberV, Me.ColPolizaA, Me.ColSerieA, Me.ColNumeroA, Me.ColId_CtaCtbA, Me.ColDebeA, Me.ColHaberA})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(4, 4)
        Me.Grid.Margin = New System.Windows.Forms.Padding(4)
        Me.Grid.Name = "Grid"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.Grid.Size = New System.Drawing.Size(1029, 268)
        Me.Grid.TabIndex = 1
        '
        'ColMovimiento
        '
        Me.ColMovimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMovimiento.HeaderText = "Movimiento"
        Me.ColMovimiento.Name = "ColMovimiento"
        Me.ColMovimiento.Width = 108
        '
        'ColMovto_Rel
        '
        Me.ColMovto_Rel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMovto_Rel.HeaderText = "Movto_Rel"
        Me.ColMovto_Rel.Name = "ColMovto_Rel"
        Me.ColMovto_Rel.Width = 104
        '
        'ColOC
        '
        Me.ColOC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColOC.HeaderText = "OC"
        Me.ColOC.Name = "ColOC"
        Me.ColOC.Width = 57
        '
        'ColSucursal
        '
        Me.ColSucursal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSucursal.HeaderText = "Sucursal"
        Me.ColSucursal.Name = "ColSucursal"
        Me.ColSucursal.Width = 92
        '
        'ColFecha
        '
        Me.ColFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColFecha.Width = 76
        '
        'ColFecha_MovtoRel
        '
        Me.ColFecha_MovtoRel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFecha_MovtoRel.HeaderText = "Fecha_Movto_Rel"
        Me.ColFecha_MovtoRel.Name = "ColFecha_MovtoRel"
        Me.ColFecha_MovtoRel.Width = 151
        '
        'ColAnio
        '
        Me.ColAnio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColAnio.HeaderText = "Año"
        Me.ColAnio.Name = "ColAnio"
        Me.ColAnio.Width = 62
        '
        'ColMes
        '
        Me.ColMes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMes.HeaderText = "Mes"
        Me.ColMes.Name = "ColMes"
        Me.ColMes.Width = 63
        '
        'ColDia
        '
        Me.ColDia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDia.HeaderText = "Dia"
        Me.ColDia.Name = "ColDia"
        Me.ColDia.Width = 58
        '
        'ColAnioMes
        '
        Me.ColAnioMes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColAnioMes.HeaderText = "Año-Mes"
        Me.ColAnioMes.Name = "ColAnioMes"
        Me.ColAnioMes.Width = 93
        '
        'ColId_Vendedor
        '
        Me.ColId_Vendedor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_Vendedor.HeaderText = "Id_Vendedor"
        Me.ColId_Vendedor.Name = "ColId_Vendedor"
        Me.ColId_Vendedor.Width = 118
        '
        'ColNomVendedor
        '
        Me.ColNomVendedor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNomVendedor.HeaderText = "Vendedor"
        Me.ColNomVendedor.Name = "ColNomVendedor"
        Me.ColNomVendedor.Width = 99
        '
        'ColId_Cliente
        '
        Me.ColId_Cliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_Cliente.HeaderText = "Id_Cliente"
        Me.ColId_Cliente.Name = "ColId_Cliente"
        Me.ColId_Cliente.Width = 99
        '
        'ColNomCliente
        '
        Me.ColNomCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNomCliente.HeaderText = "Cliente"
        Me.ColNomCliente.Name = "ColNomCliente"
        Me.ColNomCliente.Width = 80
        '
        'ColDivision
        '
        Me.ColDivision.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDivision.HeaderText = "Division"
        Me.ColDivision.Name = "ColDivision"
        Me.ColDivision.Width = 86
        '
        'ColDepto
        '
        Me.ColDepto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDepto.HeaderText = "Depto"
        Me.ColDepto.Name = "ColDepto"
        Me.ColDepto.Width = 75
        '
        'ColFamilia
        '
        Me.ColFamilia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFamilia.HeaderText = "Familia"
        Me.ColFamilia.Name = "ColFamilia"
        Me.ColFamilia.Width = 81
        '
        'CoArticulo
        '
        Me.CoArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CoArticulo.HeaderText = "Articulo"
        Me.CoArticulo.Name = "CoArticulo"
        Me.CoArticulo.Width = 84
        '
        'ColDescripcion
        '
        Me.ColDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDescripcion.HeaderText = "Descripcion"
        Me.ColDescripcion.Name = "ColDescripcion"
        Me.ColDescripcion.Width = 111
        '
        'ColUM
        '
        Me.ColUM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColUM.HeaderText = "Unidad Vta"
        Me.ColUM.Name = "ColUM"
        Me.ColUM.Width = 99
        '
        'ColTipoDocto
        '
        Me.ColTipoDocto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTipoDocto.HeaderText = "Tipo Docto"
        Me.ColTipoDocto.Name = "ColTipoDocto"
        Me.ColTipoDocto.Width = 98
        '
        'ColFolio
        '
        Me.ColFolio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFolio.HeaderText = "Folio"
        Me.ColFolio.Name = "ColFolio"
        Me.ColFolio.Width = 67
        '
        'ColCantidad
        '
        Me.ColCantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCantidad.HeaderText = "Cantidad"
        Me.ColCantidad.Name = "ColCantidad"
        Me.ColCantidad.Width = 93
        '
        'colcapo
        '
        Me.colcapo.HeaderText = "Factor"
        Me.colcapo.Name = "colcapo"
        '
        'collitros
        '
        Me.collitros.HeaderText = "Litros"
        Me.collitros.Name = "collitros"
        '
        'ColPrecio
        '
        Me.ColPrecio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPrecio.HeaderText = "Precio"
        Me.ColPrecio.Name = "ColPrecio"
        Me.ColPrecio.Width = 77
        '
        'ColIva
        '
        Me.ColIva.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColIva.HeaderText = "Iva"
        Me.ColIva.Name = "ColIva"
        Me.ColIva.Width = 55
        '
        'ColImpconIva
        '
        Me.ColImpconIva.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColImpconIva.HeaderText = "Importe C/IVA"
        Me.ColImpconIva.Name = "ColImpconIva"
        Me.ColImpconIva.Width = 112
        '
        'ColImp_Sin_Iva
        '
        Me.ColImp_Sin_Iva.HeaderText = "Importe Sin/IVA"
        Me.ColImp_Sin_Iva.Name = "ColImp_Sin_Iva"
        '
        'ColCosto
        '
        Me.ColCosto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCosto.HeaderText = "Importe Costo"
        Me.ColCosto.Name = "ColCosto"
        Me.ColCosto.Width = 114
        '
        'ColCosto_Canc
        '
        Me.ColCosto_Canc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCosto_Canc.HeaderText = "Importe Costo CANC"
        Me.ColCosto_Canc.Name = "ColCosto_Canc"
        Me.ColCosto_Canc.Width = 118
        '
        'ColEstatus
        '
        Me.ColEstatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColEstatus.HeaderText = "Estatus"
        Me.ColEstatus.Name = "ColEstatus"
        Me.ColEstatus.Width = 84
        '
        'ColFechaCanc
        '
        Me.ColFechaCanc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFechaCanc.HeaderText = "Fecha Cancelacion"
        Me.ColFechaCanc.Name = "ColFechaCanc"
        Me.ColFechaCanc.Width = 144
        '
        'ColPolizaV
        '
        Me.ColPolizaV.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPolizaV.HeaderText = "Poliza V"
        Me.ColPolizaV.Name = "ColPolizaV"
        Me.ColPolizaV.Width = 82
        '
        'ColSerieV
        '
        Me.ColSerieV.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerieV.HeaderText = "Serie V"
        Me.ColSerieV.Name = "ColSerieV"
        Me.ColSerieV.Width = 77
        '
        'ColNumeroV
        '
        Me.ColNumeroV.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNumeroV.HeaderText = "NumeroV"
        Me.ColNumeroV.Name = "ColNumeroV"
        Me.ColNumeroV.Width = 96
        '
        'ColId_CtaCtbV
        '
        Me.ColId_CtaCtbV.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_CtaCtbV.HeaderText = "Id_CuentaCtb V"
        Me.ColId_CtaCtbV.Name = "ColId_CtaCtbV"
        Me.ColId_CtaCtbV.Width = 124
        '
        'ColDebeV
        '
        Me.ColDebeV.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDebeV.HeaderText = "Debe V"
        Me.ColDebeV.Name = "ColDebeV"
        Me.ColDebeV.Width = 78
        '
        'ColHaberV
        '
        Me.ColHaberV.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHaberV.HeaderText = "Haber V"
        Me.ColHaberV.Name = "ColHaberV"
        Me.ColHaberV.Width = 82
        '
        'ColPolizaA
        '
        Me.ColPolizaA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPolizaA.HeaderText = "Poliza A"
        Me.ColPolizaA.Name = "ColPolizaA"
        Me.ColPolizaA.Width = 82
        '
        'ColSerieA
        '
        Me.ColSerieA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSerieA.HeaderText = "Serie A"
        Me.ColSerieA.Name = "ColSerieA"
        Me.ColSerieA.Width = 77
        '
        'ColNumeroA
        '
        Me.ColNumeroA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNumeroA.HeaderText = "Numero A"
        Me.ColNumeroA.Name = "ColNumeroA"
        Me.ColNumeroA.Width = 92
        '
        'ColId_CtaCtbA
        '
        Me.ColId_CtaCtbA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_CtaCtbA.HeaderText = "Id_CuentaCtb A"
        Me.ColId_CtaCtbA.Name = "ColId_CtaCtbA"
        Me.ColId_CtaCtbA.Width = 124
        '
        'ColDebeA
        '
        Me.ColDebeA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDebeA.HeaderText = "Debe A"
        Me.ColDebeA.Name = "ColDebeA"
        Me.ColDebeA.Width = 78
        '
        'ColHaberA
        '
        Me.ColHaberA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHaberA.HeaderText = "Haber A"
        Me.ColHaberA.Name = "ColHaberA"
        Me.ColHaberA.Width = 82
        '
        'FrameConsultas
        '
        Me.FrameConsultas.BackColor = System.Drawing.Color.White
        Me.FrameConsultas.Controls.Add(Me.chkDetxSucursal)
        Me.FrameConsultas.Controls.Add(Me.CboSucursalConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label47)
        Me.FrameConsultas.Controls.Add(Me.CboMoneda)
        Me.FrameConsultas.Controls.Add(Me.Label3)
        Me.FrameConsultas.Controls.Add(Me.CboOrdenConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label2)
        Me.FrameConsultas.Controls.Add(Me.Label12)
        Me.FrameConsultas.Controls.Add(Me.BtnBuscarCliente)
        Me.FrameConsultas.Controls.Add(Me.txtNombreCliente)
        Me.FrameConsultas.Controls.Add(Me.txtCliente)
        Me.FrameConsultas.Controls.Add(Me.CmdSalir)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Controls.Add(Me.Label14)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.DpFechaFin)
        Me.FrameConsultas.Controls.Add(Me.DpFechaIni)
        Me.FrameConsultas.Controls.Add(Me.BtnExporta_a_Excel)
        Me.FrameConsultas.Controls.Add(Me.cmdRefrescar)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(0, 313)
        Me.FrameConsultas.Margin = New System.Windows.Forms.Padding(4)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Padding = New System.Windows.Forms.Padding(4)
        Me.FrameConsultas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameConsultas.Size = New System.Drawing.Size(1045, 151)
        Me.FrameConsultas.TabIndex = 2
        Me.FrameConsultas.TabStop = False
        '
        'chkDetxSucursal
        '
        Me.chkDetxSucursal.AutoSize = True
        Me.chkDetxSucursal.Location = New System.Drawing.Point(4, 6)
        Me.chkDetxSucursal.Name = "chkDetxSucursal"
        Me.chkDetxSucursal.Size = New System.Drawing.Size(158, 21)
        Me.chkDetxSucursal.TabIndex = 567
        Me.chkDetxSucursal.Text = "Detalle por Sucursal"
        Me.chkDetxSucursal.UseVisualStyleBackColor = True
        '
        'CboSucursalConsulta
        '
        Me.CboSucursalConsulta.BackColor = System.Drawing.Color.White
        Me.CboSucursalConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSucursalConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSucursalConsulta.FormattingEnabled = True
        Me.CboSucursalConsulta.Items.AddRange(New Object() {"TODAS"})
        Me.CboSucursalConsulta.Location = New System.Drawing.Point(68, 30)
        Me.CboSucursalConsulta.Margin = New System.Windows.Forms.Padding(4)
        Me.CboSucursalConsulta.Name = "CboSucursalConsulta"
        Me.CboSucursalConsulta.Size = New System.Drawing.Size(248, 25)
        Me.CboSucursalConsulta.TabIndex = 553
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(-4, 34)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(68, 17)
        Me.Label47.TabIndex = 554
        Me.Label47.Text = "Sucursal :"
        '
        'CboMoneda
        '
        Me.CboMoneda.BackColor = System.Drawing.Color.Khaki
        Me.CboMoneda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CboMoneda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMoneda.FormattingEnabled = True
        Me.CboMoneda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CboMoneda.Items.AddRange(New Object() {"PESOS", "DOLARES"})
        Me.CboMoneda.Location = New System.Drawing.Point(68, 74)
        Me.CboMoneda.Margin = New System.Windows.Forms.Padding(4)
        Me.CboMoneda.MaxLength = 20
        Me.CboMoneda.Name = "CboMoneda"
        Me.CboMoneda.Size = New System.Drawing.Size(166, 25)
        Me.CboMoneda.TabIndex = 506
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(0, 76)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(56, 17)
        Me.Label3.TabIndex = 467
        Me.Label3.Text = "Moneda"
        '
        'CboOrdenConsulta
        '
        Me.CboOrdenConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboOrdenConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboOrdenConsulta.FormattingEnabled = True
        Me.CboOrdenConsulta.Items.AddRange(New Object() {"SUCURSAL", "CLIENTE"})
        Me.CboOrdenConsulta.Location = New System.Drawing.Point(849, 17)
        Me.CboOrdenConsulta.Margin = New System.Windows.Forms.Padding(4)
        Me.CboOrdenConsulta.MaxLength = 20
        Me.CboOrdenConsulta.Name = "CboOrdenConsulta"
        Me.CboOrdenConsulta.Size = New System.Drawing.Size(183, 24)
        Me.CboOrdenConsulta.TabIndex = 466
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(743, 23)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(92, 17)
        Me.Label2.TabIndex = 465
        Me.Label2.Text = "Ordenar Por :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(0, 102)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 17)
        Me.Label12.TabIndex = 462
        Me.Label12.Text = "Cliente :"
        '
        'BtnBuscarCliente
        '
        Me.BtnBuscarCliente.Image = CType(resources.GetObject("BtnBuscarCliente.Image"), System.Drawing.Image)
        Me.BtnBuscarCliente.Location = New System.Drawing.Point(89, 121)
        Me.BtnBuscarCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscarCliente.Name = "BtnBuscarCliente"
        Me.BtnBuscarCliente.Size = New System.Drawing.Size(28, 28)
        Me.BtnBuscarCliente.TabIndex = 460
        Me.BtnBuscarCliente.UseVisualStyleBackColor = True
        '
        'txtNombreCliente
        '
        Me.txtNombreCliente.BackColor = System.Drawing.Color.White
        Me.txtNombreCliente.Enabled = False
        Me.txtNombreCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreCliente.Location = New System.Drawing.Point(120, 122)
        Me.txtNombreCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNombreCliente.Name = "txtNombreCliente"
        Me.txtNombreCliente.Size = New System.Drawing.Size(347, 24)
        Me.txtNombreCliente.TabIndex = 461
        '
        'txtCliente
        '
        Me.txtCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(4, 122)
        Me.txtCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCliente.MaxLength = 6
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(79, 24)
        Me.txtCliente.TabIndex = 459
        Me.txtCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CmdSalir
        '
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.ForeColor = System.Drawing.Color.Black
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalir.Location = New System.Drawing.Point(905, 90)
        Me.CmdSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(114, 55)
        Me.CmdSalir.TabIndex = 458
        Me.CmdSalir.Text = "Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(624, 0)
        Me.Barra.Margin = New System.Windows.Forms.Padding(4)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(392, 12)
        Me.Barra.TabIndex = 455
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(329, 44)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(74, 17)
        Me.Label14.TabIndex = 453
        Me.Label14.Text = "Fecha Fin :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(329, 18)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(71, 17)
        Me.Label4.TabIndex = 452
        Me.Label4.Text = "Fecha Ini :"
        '
        'DpFechaFin
        '
        Me.DpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaFin.Location = New System.Drawing.Point(418, 41)
        Me.DpFechaFin.Margin = New System.Windows.Forms.Padding(4)
        Me.DpFechaFin.Name = "DpFechaFin"
        Me.DpFechaFin.Size = New System.Drawing.Size(125, 22)
        Me.DpFechaFin.TabIndex = 451
        '
        'DpFechaIni
        '
        Me.DpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaIni.Location = New System.Drawing.Point(418, 16)
        Me.DpFechaIni.Margin = New System.Windows.Forms.Padding(4)
        Me.DpFechaIni.Name = "DpFechaIni"
        Me.DpFechaIni.Size = New System.Drawing.Size(125, 22)
        Me.DpFechaIni.TabIndex = 450
        '
        'BtnExporta_a_Excel
        '
        Me.BtnExporta_a_Excel.BackColor = System.Drawing.Color.White
        Me.BtnExporta_a_Excel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnExporta_a_Excel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnExporta_a_Excel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExporta_a_Excel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExporta_a_Excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExporta_a_Excel.Image = CType(resources.GetObject("BtnExporta_a_Excel.Image"), System.Drawing.Image)
        Me.BtnExporta_a_Excel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExporta_a_Excel.Location = New System.Drawing.Point(788, 90)
        Me.BtnExporta_a_Excel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnExporta_a_Excel.Name = "BtnExporta_a_Excel"
        Me.BtnExporta_a_Excel.Size = New System.Drawing.Size(114, 55)
        Me.BtnExporta_a_Excel.TabIndex = 449
        Me.BtnExporta_a_Excel.Text = "&Exportar Excel"
        Me.BtnExporta_a_Excel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExporta_a_Excel.UseVisualStyleBackColor = False
        '
        'cmdRefrescar
        '
        Me.cmdRefrescar.BackColor = System.Drawing.Color.White
        Me.cmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefrescar.Image = CType(resources.GetObject("cmdRefrescar.Image"), System.Drawing.Image)
        Me.cmdRefrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRefrescar.Location = New System.Drawing.Point(524, 90)
        Me.cmdRefrescar.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(114, 55)
        Me.cmdRefrescar.TabIndex = 9
        Me.cmdRefrescar.Text = "&Refrescar"
        Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefrescar.UseVisualStyleBackColor = False
        '
        'frmCompulsaFactDiariaDet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1045, 464)
        Me.Controls.Add(Me.FrameConsultas)
        Me.Controls.Add(Me.SSTab)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmCompulsaFactDiariaDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta de Saldos de Clientes"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SSTab.ResumeLayout(False)
        Me.TabGral.ResumeLayout(False)
        CType(Me.GridGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDet.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SSTab As TabControl
    Friend WithEvents TabDet As TabPage
    Friend WithEvents FrameConsultas As GroupBox
    Friend WithEvents Barra As ProgressBar
    Public WithEvents Label14 As Label
    Public WithEvents Label4 As Label
    Friend WithEvents DpFechaFin As DateTimePicker
    Friend WithEvents DpFechaIni As DateTimePicker
    Private WithEvents BtnExporta_a_Excel As Button
    Private WithEvents cmdRefrescar As Button
    Friend WithEvents Grid As DataGridView
    Private WithEvents CmdSalir As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents BtnBuscarCliente As Button
    Friend WithEvents txtNombreCliente As TextBox
    Friend WithEvents txtCliente As TextBox
    Friend WithEvents CboOrdenConsulta As ComboBox
    Public WithEvents Label2 As Label
    Public WithEvents Label3 As Label
    Friend WithEvents CboMoneda As ComboBox
    Friend WithEvents CboSucursalConsulta As ComboBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Friend WithEvents TabGral As TabPage
    Friend WithEvents GridGral As DataGridView
    Friend WithEvents chkDetxSucursal As CheckBox
    Friend WithEvents ColMovimiento As DataGridViewTextBoxColumn
    Friend WithEvents ColMovto_Rel As DataGridViewTextBoxColumn
    Friend WithEvents ColOC As DataGridViewTextBoxColumn
    Friend WithEvents ColSucursal As DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As DataGridViewTextBoxColumn
    Friend WithEvents ColFecha_MovtoRel As DataGridViewTextBoxColumn
    Friend WithEvents ColAnio As DataGridViewTextBoxColumn
    Friend WithEvents ColMes As DataGridViewTextBoxColumn
    Friend WithEvents ColDia As DataGridViewTextBoxColumn
    Friend WithEvents ColAnioMes As DataGridViewTextBoxColumn
    Friend WithEvents ColId_Vendedor As DataGridViewTextBoxColumn
    Friend WithEvents ColNomVendedor As DataGridViewTextBoxColumn
    Friend WithEvents ColId_Cliente As DataGridViewTextBoxColumn
    Friend WithEvents ColNomCliente As DataGridViewTextBoxColumn
    Friend WithEvents ColDivision As DataGridViewTextBoxColumn
    Friend WithEvents ColDepto As DataGridViewTextBoxColumn
    Friend WithEvents ColFamilia As DataGridViewTextBoxColumn
    Friend WithEvents CoArticulo As DataGridViewTextBoxColumn
    Friend WithEvents ColDescripcion As DataGridViewTextBoxColumn
    Friend WithEvents ColUM As DataGridViewTextBoxColumn
    Friend WithEvents ColTipoDocto As DataGridViewTextBoxColumn
    Friend WithEvents ColFolio As DataGridViewTextBoxColumn
    Friend WithEvents ColCantidad As DataGridViewTextBoxColumn
    Friend WithEvents colcapo As DataGridViewTextBoxColumn
    Friend WithEvents collitros As DataGridViewTextBoxColumn
    Friend WithEvents ColPrecio As DataGridViewTextBoxColumn
    Friend WithEvents ColIva As DataGridViewTextBoxColumn
    Friend WithEvents ColImpconIva As DataGridViewTextBoxColumn
    Friend WithEvents ColImp_Sin_Iva As DataGridViewTextBoxColumn
    Friend WithEvents ColCosto As DataGridViewTextBoxColumn
    Friend WithEvents ColCosto_Canc As DataGridViewTextBoxColumn
    Friend WithEvents ColEstatus As DataGridViewTextBoxColumn
    Friend WithEvents ColFechaCanc As DataGridViewTextBoxColumn
    Friend WithEvents ColPolizaV As DataGridViewTextBoxColumn
    Friend WithEvents ColSerieV As DataGridViewTextBoxColumn
    Friend WithEvents ColNumeroV As DataGridViewTextBoxColumn
    Friend WithEvents ColId_CtaCtbV As DataGridViewTextBoxColumn
    Friend WithEvents ColDebeV As DataGridViewTextBoxColumn
    Friend WithEvents ColHaberV As DataGridViewTextBoxColumn
    Friend WithEvents ColPolizaA As DataGridViewTextBoxColumn
    Friend WithEvents ColSerieA As DataGridViewTextBoxColumn
    Friend WithEvents ColNumeroA As DataGridViewTextBoxColumn
    Friend WithEvents ColId_CtaCtbA As DataGridViewTextBoxColumn
    Friend WithEvents ColDebeA As DataGridViewTextBoxColumn
    Friend WithEvents ColHaberA As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents ColCta As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As DataGridViewTextBoxColumn
    Friend WithEvents ColDebeC As DataGridViewTextBoxColumn
    Friend WithEvents ColHaberC As DataGridViewTextBoxColumn
    Friend WithEvents ColDifDebe As DataGridViewTextBoxColumn
    Friend WithEvents ColDifHaber As DataGridViewTextBoxColumn
End Class
