Partial Class frmComisiones_VentasAgente
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComisiones_VentasAgente))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgDetalle = New System.Windows.Forms.DataGridView()
        Me.Empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFechaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFechaFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Factura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreDet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoCuenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumenLtsVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImporteVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImporteCobrado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.pnlDet = New System.Windows.Forms.Panel()
        Me.Btn_ExportaDet_Excel = New System.Windows.Forms.Button()
        Me.CmdRegresar = New System.Windows.Forms.Button()
        Me.tbpDet = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlHeaderDet = New System.Windows.Forms.Panel()
        Me.TLP_MenuSuperiorDet = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlInfoDet = New System.Windows.Forms.Panel()
        Me.txtDetRetribucionCA = New System.Windows.Forms.TextBox()
        Me.txtDetRetribucionCC = New System.Windows.Forms.TextBox()
        Me.txtDetRetribucionCP = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtDetVolumenCob = New System.Windows.Forms.TextBox()
        Me.txtDetVolumenCobCA = New System.Windows.Forms.TextBox()
        Me.txtDetVolumenCobCC = New System.Windows.Forms.TextBox()
        Me.txtDetVolumenCobCP = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDetImporteCob = New System.Windows.Forms.TextBox()
        Me.txtDetImporteCobCA = New System.Windows.Forms.TextBox()
        Me.txtDetImporteCobCC = New System.Windows.Forms.TextBox()
        Me.txtDetImporteCobCP = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtDetVolumenVta = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDetImporteVta = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDetVolumenVtaCA = New System.Windows.Forms.TextBox()
        Me.txtDetImporteVtaCA = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDetVolumenVtaCC = New System.Windows.Forms.TextBox()
        Me.txtDetImporteVtaCC = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtDetVolumenVtaCP = New System.Windows.Forms.TextBox()
        Me.txtDetImporteVtaCP = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtDetRetribucion = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtVendedor = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.pnlCabeceraGrid = New System.Windows.Forms.Panel()
        Me.GridHeader = New System.Windows.Forms.DataGridView()
        Me.ColEnBlanco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCtasPropias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCtasCaptadas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCtasAsignadas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRetribuciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgGral = New System.Windows.Forms.DataGridView()
        Me.Id_Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Posicion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImporteVtaTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumenVtaTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImporteCobTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumenCobTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaPropia_ImporteVta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaPropia_VolumenVta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaPropia_ImporteCob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaPropia_VolumenCob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaCaptada_ImporteVta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaCaptada_VolumenVta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaCaptada_ImporteCob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaCaptada_VolumenCob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaAsignada_ImporteVta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaAsignada_VolumenVta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaAsignada_ImporteCob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaAsignada_VolumenCob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RetribucionTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RetribucionCtaPropia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RetribucionCtaCaptada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RetribucionCtaAsignada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmb_Perido_Obj = New System.Windows.Forms.ComboBox()
        Me.cmb_Ejercicio_Obj = New System.Windows.Forms.ComboBox()
        Me.chkEmpleados = New System.Windows.Forms.CheckBox()
        Me.lbEmpleados = New System.Windows.Forms.ListBox()
        Me.ChkRegiones = New System.Windows.Forms.CheckBox()
        Me.ChkZonas = New System.Windows.Forms.CheckBox()
        Me.lbRegion = New System.Windows.Forms.ListBox()
        Me.lbZonas = New System.Windows.Forms.ListBox()
        Me.BtnExporta_a_Excel = New System.Windows.Forms.Button()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.TBP_Base = New System.Windows.Forms.TableLayoutPanel()
        Me.TLP_MenuSuperior = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlGrafica_Gral = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PorcComCA = New System.Windows.Forms.Label()
        Me.PorcComCC = New System.Windows.Forms.Label()
        Me.PorcComCP = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlTotales_Gral = New System.Windows.Forms.Panel()
        Me.txtRetribucionCtaAsignada = New System.Windows.Forms.TextBox()
        Me.txtRetribucionCtaCaptada = New System.Windows.Forms.TextBox()
        Me.txtRetribucionCtaPropia = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtVolumenCobTotal = New System.Windows.Forms.TextBox()
        Me.txtVolumenCobCtaAsignada = New System.Windows.Forms.TextBox()
        Me.txtVolumenCobCtaCaptada = New System.Windows.Forms.TextBox()
        Me.txtVolumenCobCtaPropia = New System.Windows.Forms.TextBox()
        Me.lblMes = New System.Windows.Forms.Label()
        Me.lblEjercicio = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTotalCobrado = New System.Windows.Forms.TextBox()
        Me.txtCobradoCtaAsignada = New System.Windows.Forms.TextBox()
        Me.txtCobradoCtaCaptada = New System.Windows.Forms.TextBox()
        Me.txtCobradoCtaPropia = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtVolumenTotal = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtImporteTotal = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtVolumenVtaCtaAsignada = New System.Windows.Forms.TextBox()
        Me.txtImporteCtaAsignada = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtVolumenVtaCtaCaptada = New System.Windows.Forms.TextBox()
        Me.txtImporteCtaCaptada = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtVolumenVtaCtaPropia = New System.Windows.Forms.TextBox()
        Me.txtImporteCtaPropia = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtRetribucionTotal = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        CType(Me.dgDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.pnlDet.SuspendLayout()
        Me.tbpDet.SuspendLayout()
        Me.pnlHeaderDet.SuspendLayout()
        Me.TLP_MenuSuperiorDet.SuspendLayout()
        Me.pnlInfoDet.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnlCabeceraGrid.SuspendLayout()
        CType(Me.GridHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.TBP_Base.SuspendLayout()
        Me.TLP_MenuSuperior.SuspendLayout()
        Me.pnlGrafica_Gral.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTotales_Gral.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgDetalle
        '
        Me.dgDetalle.AllowUserToAddRows = False
        Me.dgDetalle.AllowUserToDeleteRows = False
        Me.dgDetalle.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgDetalle.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgDetalle.BackgroundColor = System.Drawing.Color.White
        Me.dgDetalle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgDetalle.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Empresa, Me.Sucursal, Me.ColFechaPago, Me.Pago, Me.ColFechaFactura, Me.Factura, Me.IdCliente, Me.NombreDet, Me.TipoCuenta, Me.VolumenLtsVenta, Me.ImporteVenta, Me.ImporteCobrado})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDetalle.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDetalle.EnableHeadersVisualStyles = False
        Me.dgDetalle.GridColor = System.Drawing.Color.White
        Me.dgDetalle.Location = New System.Drawing.Point(2, 152)
        Me.dgDetalle.Name = "dgDetalle"
        Me.dgDetalle.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDetalle.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgDetalle.RowHeadersVisible = False
        Me.dgDetalle.RowTemplate.Height = 32
        Me.dgDetalle.Size = New System.Drawing.Size(1250, 335)
        Me.dgDetalle.TabIndex = 675
        '
        'Empresa
        '
        Me.Empresa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Empresa.DataPropertyName = "Empresa"
        Me.Empresa.HeaderText = "Empresa"
        Me.Empresa.Name = "Empresa"
        Me.Empresa.ReadOnly = True
        Me.Empresa.Width = 80
        '
        'Sucursal
        '
        Me.Sucursal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Sucursal.DataPropertyName = "Sucursal"
        Me.Sucursal.HeaderText = "Sucursal"
        Me.Sucursal.Name = "Sucursal"
        Me.Sucursal.ReadOnly = True
        Me.Sucursal.Width = 79
        '
        'ColFechaPago
        '
        Me.ColFechaPago.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFechaPago.DataPropertyName = "FehcaPago"
        Me.ColFechaPago.HeaderText = "Fecha Pago"
        Me.ColFechaPago.Name = "ColFechaPago"
        Me.ColFechaPago.ReadOnly = True
        Me.ColFechaPago.Width = 95
        '
        'Pago
        '
        Me.Pago.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Pago.DataPropertyName = "Pago"
        Me.Pago.HeaderText = "Pago"
        Me.Pago.Name = "Pago"
        Me.Pago.ReadOnly = True
        Me.Pago.Width = 59
        '
        'ColFechaFactura
        '
        Me.ColFechaFactura.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFechaFactura.DataPropertyName = "FechaFactura"
        Me.ColFechaFactura.HeaderText = "Fecha Factura"
        Me.ColFechaFactura.Name = "ColFechaFactura"
        Me.ColFechaFactura.ReadOnly = True
        Me.ColFechaFactura.Width = 110
        '
        'Factura
        '
        Me.Factura.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Factura.DataPropertyName = "Factura"
        Me.Factura.HeaderText = "Factura"
        Me.Factura.Name = "Factura"
        Me.Factura.ReadOnly = True
        Me.Factura.Width = 74
        '
        'IdCliente
        '
        Me.IdCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.IdCliente.DataPropertyName = "IdCliente"
        Me.IdCliente.HeaderText = "Id Cliente"
        Me.IdCliente.Name = "IdCliente"
        Me.IdCliente.ReadOnly = True
        Me.IdCliente.Width = 85
        '
        'NombreDet
        '
        Me.NombreDet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NombreDet.DataPropertyName = "NombreDet"
        Me.NombreDet.HeaderText = "Nombre"
        Me.NombreDet.Name = "NombreDet"
        Me.NombreDet.ReadOnly = True
        Me.NombreDet.Width = 75
        '
        'TipoCuenta
        '
        Me.TipoCuenta.DataPropertyName = "TipoCuenta"
        Me.TipoCuenta.HeaderText = "Tipo Cuenta"
        Me.TipoCuenta.Name = "TipoCuenta"
        Me.TipoCuenta.ReadOnly = True
        Me.TipoCuenta.Width = 98
        '
        'VolumenLtsVenta
        '
        Me.VolumenLtsVenta.DataPropertyName = "VolumenLtsVenta"
        Me.VolumenLtsVenta.HeaderText = "Volumen Lts Venta"
        Me.VolumenLtsVenta.Name = "VolumenLtsVenta"
        Me.VolumenLtsVenta.ReadOnly = True
        Me.VolumenLtsVenta.Width = 136
        '
        'ImporteVenta
        '
        Me.ImporteVenta.DataPropertyName = "ImporteVenta"
        Me.ImporteVenta.HeaderText = "Importe S/Iva Venta"
        Me.ImporteVenta.Name = "ImporteVenta"
        Me.ImporteVenta.ReadOnly = True
        Me.ImporteVenta.Width = 149
        '
        'ImporteCobrado
        '
        Me.ImporteCobrado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ImporteCobrado.DataPropertyName = "ImporteCobrado"
        Me.ImporteCobrado.HeaderText = "Importe Cobrado"
        Me.ImporteCobrado.Name = "ImporteCobrado"
        Me.ImporteCobrado.ReadOnly = True
        Me.ImporteCobrado.Width = 128
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgDetalle)
        Me.TabPage2.Controls.Add(Me.pnlDet)
        Me.TabPage2.Controls.Add(Me.tbpDet)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(1254, 531)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'pnlDet
        '
        Me.pnlDet.Controls.Add(Me.Btn_ExportaDet_Excel)
        Me.pnlDet.Controls.Add(Me.CmdRegresar)
        Me.pnlDet.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDet.Location = New System.Drawing.Point(2, 487)
        Me.pnlDet.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlDet.Name = "pnlDet"
        Me.pnlDet.Size = New System.Drawing.Size(1250, 42)
        Me.pnlDet.TabIndex = 677
        '
        'Btn_ExportaDet_Excel
        '
        Me.Btn_ExportaDet_Excel.BackColor = System.Drawing.Color.Honeydew
        Me.Btn_ExportaDet_Excel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_ExportaDet_Excel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn_ExportaDet_Excel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_ExportaDet_Excel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_ExportaDet_Excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ExportaDet_Excel.Image = CType(resources.GetObject("Btn_ExportaDet_Excel.Image"), System.Drawing.Image)
        Me.Btn_ExportaDet_Excel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ExportaDet_Excel.Location = New System.Drawing.Point(811, 3)
        Me.Btn_ExportaDet_Excel.Name = "Btn_ExportaDet_Excel"
        Me.Btn_ExportaDet_Excel.Size = New System.Drawing.Size(98, 30)
        Me.Btn_ExportaDet_Excel.TabIndex = 585
        Me.Btn_ExportaDet_Excel.Text = "&Exportar Excel"
        Me.Btn_ExportaDet_Excel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ExportaDet_Excel.UseVisualStyleBackColor = False
        '
        'CmdRegresar
        '
        Me.CmdRegresar.BackColor = System.Drawing.Color.White
        Me.CmdRegresar.FlatAppearance.BorderSize = 0
        Me.CmdRegresar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRegresar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRegresar.ForeColor = System.Drawing.Color.Black
        Me.CmdRegresar.Image = CType(resources.GetObject("CmdRegresar.Image"), System.Drawing.Image)
        Me.CmdRegresar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdRegresar.Location = New System.Drawing.Point(944, 2)
        Me.CmdRegresar.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdRegresar.Name = "CmdRegresar"
        Me.CmdRegresar.Size = New System.Drawing.Size(98, 30)
        Me.CmdRegresar.TabIndex = 584
        Me.CmdRegresar.Text = "Regresar"
        Me.CmdRegresar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CmdRegresar.UseVisualStyleBackColor = False
        '
        'tbpDet
        '
        Me.tbpDet.BackColor = System.Drawing.Color.White
        Me.tbpDet.ColumnCount = 1
        Me.tbpDet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbpDet.Controls.Add(Me.pnlHeaderDet, 0, 0)
        Me.tbpDet.Dock = System.Windows.Forms.DockStyle.Top
        Me.tbpDet.Location = New System.Drawing.Point(2, 2)
        Me.tbpDet.Name = "tbpDet"
        Me.tbpDet.RowCount = 1
        Me.tbpDet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbpDet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tbpDet.Size = New System.Drawing.Size(1250, 150)
        Me.tbpDet.TabIndex = 2
        '
        'pnlHeaderDet
        '
        Me.pnlHeaderDet.Controls.Add(Me.TLP_MenuSuperiorDet)
        Me.pnlHeaderDet.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeaderDet.Location = New System.Drawing.Point(2, 2)
        Me.pnlHeaderDet.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlHeaderDet.Name = "pnlHeaderDet"
        Me.pnlHeaderDet.Size = New System.Drawing.Size(1246, 143)
        Me.pnlHeaderDet.TabIndex = 678
        '
        'TLP_MenuSuperiorDet
        '
        Me.TLP_MenuSuperiorDet.ColumnCount = 1
        Me.TLP_MenuSuperiorDet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1246.0!))
        Me.TLP_MenuSuperiorDet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TLP_MenuSuperiorDet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TLP_MenuSuperiorDet.Controls.Add(Me.pnlInfoDet, 0, 0)
        Me.TLP_MenuSuperiorDet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLP_MenuSuperiorDet.Location = New System.Drawing.Point(0, 0)
        Me.TLP_MenuSuperiorDet.Margin = New System.Windows.Forms.Padding(2)
        Me.TLP_MenuSuperiorDet.Name = "TLP_MenuSuperiorDet"
        Me.TLP_MenuSuperiorDet.RowCount = 1
        Me.TLP_MenuSuperiorDet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLP_MenuSuperiorDet.Size = New System.Drawing.Size(1246, 143)
        Me.TLP_MenuSuperiorDet.TabIndex = 678
        '
        'pnlInfoDet
        '
        Me.pnlInfoDet.Controls.Add(Me.txtDetRetribucionCA)
        Me.pnlInfoDet.Controls.Add(Me.txtDetRetribucionCC)
        Me.pnlInfoDet.Controls.Add(Me.txtDetRetribucionCP)
        Me.pnlInfoDet.Controls.Add(Me.Panel6)
        Me.pnlInfoDet.Controls.Add(Me.txtDetRetribucion)
        Me.pnlInfoDet.Controls.Add(Me.Label20)
        Me.pnlInfoDet.Controls.Add(Me.txtVendedor)
        Me.pnlInfoDet.Controls.Add(Me.Label15)
        Me.pnlInfoDet.Controls.Add(Me.Label23)
        Me.pnlInfoDet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInfoDet.Location = New System.Drawing.Point(2, 2)
        Me.pnlInfoDet.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlInfoDet.Name = "pnlInfoDet"
        Me.pnlInfoDet.Size = New System.Drawing.Size(1242, 139)
        Me.pnlInfoDet.TabIndex = 6
        '
        'txtDetRetribucionCA
        '
        Me.txtDetRetribucionCA.BackColor = System.Drawing.Color.White
        Me.txtDetRetribucionCA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetRetribucionCA.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetRetribucionCA.ForeColor = System.Drawing.Color.Navy
        Me.txtDetRetribucionCA.Location = New System.Drawing.Point(1030, 118)
        Me.txtDetRetribucionCA.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetRetribucionCA.Name = "txtDetRetribucionCA"
        Me.txtDetRetribucionCA.Size = New System.Drawing.Size(137, 18)
        Me.txtDetRetribucionCA.TabIndex = 56
        Me.txtDetRetribucionCA.Text = "0.00"
        Me.txtDetRetribucionCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetRetribucionCC
        '
        Me.txtDetRetribucionCC.BackColor = System.Drawing.Color.White
        Me.txtDetRetribucionCC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetRetribucionCC.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetRetribucionCC.ForeColor = System.Drawing.Color.Navy
        Me.txtDetRetribucionCC.Location = New System.Drawing.Point(848, 118)
        Me.txtDetRetribucionCC.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetRetribucionCC.Name = "txtDetRetribucionCC"
        Me.txtDetRetribucionCC.Size = New System.Drawing.Size(137, 18)
        Me.txtDetRetribucionCC.TabIndex = 55
        Me.txtDetRetribucionCC.Text = "0.00"
        Me.txtDetRetribucionCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetRetribucionCP
        '
        Me.txtDetRetribucionCP.BackColor = System.Drawing.Color.White
        Me.txtDetRetribucionCP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetRetribucionCP.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetRetribucionCP.ForeColor = System.Drawing.Color.Navy
        Me.txtDetRetribucionCP.Location = New System.Drawing.Point(678, 118)
        Me.txtDetRetribucionCP.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetRetribucionCP.Name = "txtDetRetribucionCP"
        Me.txtDetRetribucionCP.Size = New System.Drawing.Size(137, 18)
        Me.txtDetRetribucionCP.TabIndex = 54
        Me.txtDetRetribucionCP.Text = "0.00"
        Me.txtDetRetribucionCP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Controls.Add(Me.txtDetVolumenCob)
        Me.Panel6.Controls.Add(Me.txtDetVolumenCobCA)
        Me.Panel6.Controls.Add(Me.txtDetVolumenCobCC)
        Me.Panel6.Controls.Add(Me.txtDetVolumenCobCP)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.txtDetImporteCob)
        Me.Panel6.Controls.Add(Me.txtDetImporteCobCA)
        Me.Panel6.Controls.Add(Me.txtDetImporteCobCC)
        Me.Panel6.Controls.Add(Me.txtDetImporteCobCP)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.txtDetVolumenVta)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.txtDetImporteVta)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.txtDetVolumenVtaCA)
        Me.Panel6.Controls.Add(Me.txtDetImporteVtaCA)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Controls.Add(Me.txtDetVolumenVtaCC)
        Me.Panel6.Controls.Add(Me.txtDetImporteVtaCC)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.txtDetVolumenVtaCP)
        Me.Panel6.Controls.Add(Me.txtDetImporteVtaCP)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Controls.Add(Me.Panel9)
        Me.Panel6.Location = New System.Drawing.Point(346, 6)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(878, 106)
        Me.Panel6.TabIndex = 51
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(20, 64)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(118, 17)
        Me.Label21.TabIndex = 59
        Me.Label21.Text = "Volumen Cobrado"
        '
        'txtDetVolumenCob
        '
        Me.txtDetVolumenCob.BackColor = System.Drawing.Color.Honeydew
        Me.txtDetVolumenCob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetVolumenCob.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetVolumenCob.ForeColor = System.Drawing.Color.Navy
        Me.txtDetVolumenCob.Location = New System.Drawing.Point(132, 63)
        Me.txtDetVolumenCob.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetVolumenCob.Name = "txtDetVolumenCob"
        Me.txtDetVolumenCob.Size = New System.Drawing.Size(137, 18)
        Me.txtDetVolumenCob.TabIndex = 58
        Me.txtDetVolumenCob.Text = "0.00"
        Me.txtDetVolumenCob.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetVolumenCobCA
        '
        Me.txtDetVolumenCobCA.BackColor = System.Drawing.Color.AntiqueWhite
        Me.txtDetVolumenCobCA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetVolumenCobCA.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetVolumenCobCA.ForeColor = System.Drawing.Color.Navy
        Me.txtDetVolumenCobCA.Location = New System.Drawing.Point(684, 63)
        Me.txtDetVolumenCobCA.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetVolumenCobCA.Name = "txtDetVolumenCobCA"
        Me.txtDetVolumenCobCA.Size = New System.Drawing.Size(137, 18)
        Me.txtDetVolumenCobCA.TabIndex = 57
        Me.txtDetVolumenCobCA.Text = "0.00"
        Me.txtDetVolumenCobCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetVolumenCobCC
        '
        Me.txtDetVolumenCobCC.BackColor = System.Drawing.Color.Honeydew
        Me.txtDetVolumenCobCC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetVolumenCobCC.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetVolumenCobCC.ForeColor = System.Drawing.Color.Navy
        Me.txtDetVolumenCobCC.Location = New System.Drawing.Point(501, 63)
        Me.txtDetVolumenCobCC.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetVolumenCobCC.Name = "txtDetVolumenCobCC"
        Me.txtDetVolumenCobCC.Size = New System.Drawing.Size(137, 18)
        Me.txtDetVolumenCobCC.TabIndex = 56
        Me.txtDetVolumenCobCC.Text = "0.00"
        Me.txtDetVolumenCobCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetVolumenCobCP
        '
        Me.txtDetVolumenCobCP.BackColor = System.Drawing.Color.Azure
        Me.txtDetVolumenCobCP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetVolumenCobCP.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetVolumenCobCP.ForeColor = System.Drawing.Color.Navy
        Me.txtDetVolumenCobCP.Location = New System.Drawing.Point(332, 63)
        Me.txtDetVolumenCobCP.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetVolumenCobCP.Name = "txtDetVolumenCobCP"
        Me.txtDetVolumenCobCP.Size = New System.Drawing.Size(137, 18)
        Me.txtDetVolumenCobCP.TabIndex = 55
        Me.txtDetVolumenCobCP.Text = "0.00"
        Me.txtDetVolumenCobCP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(24, 85)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 17)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "Importe Cobrado"
        '
        'txtDetImporteCob
        '
        Me.txtDetImporteCob.BackColor = System.Drawing.Color.Honeydew
        Me.txtDetImporteCob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetImporteCob.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetImporteCob.ForeColor = System.Drawing.Color.Navy
        Me.txtDetImporteCob.Location = New System.Drawing.Point(132, 84)
        Me.txtDetImporteCob.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetImporteCob.Name = "txtDetImporteCob"
        Me.txtDetImporteCob.Size = New System.Drawing.Size(137, 18)
        Me.txtDetImporteCob.TabIndex = 53
        Me.txtDetImporteCob.Text = "0.00"
        Me.txtDetImporteCob.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetImporteCobCA
        '
        Me.txtDetImporteCobCA.BackColor = System.Drawing.Color.AntiqueWhite
        Me.txtDetImporteCobCA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetImporteCobCA.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetImporteCobCA.ForeColor = System.Drawing.Color.Navy
        Me.txtDetImporteCobCA.Location = New System.Drawing.Point(684, 84)
        Me.txtDetImporteCobCA.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetImporteCobCA.Name = "txtDetImporteCobCA"
        Me.txtDetImporteCobCA.Size = New System.Drawing.Size(137, 18)
        Me.txtDetImporteCobCA.TabIndex = 52
        Me.txtDetImporteCobCA.Text = "0.00"
        Me.txtDetImporteCobCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetImporteCobCC
        '
        Me.txtDetImporteCobCC.BackColor = System.Drawing.Color.Honeydew
        Me.txtDetImporteCobCC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetImporteCobCC.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetImporteCobCC.ForeColor = System.Drawing.Color.Navy
        Me.txtDetImporteCobCC.Location = New System.Drawing.Point(501, 84)
        Me.txtDetImporteCobCC.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetImporteCobCC.Name = "txtDetImporteCobCC"
        Me.txtDetImporteCobCC.Size = New System.Drawing.Size(137, 18)
        Me.txtDetImporteCobCC.TabIndex = 51
        Me.txtDetImporteCobCC.Text = "0.00"
        Me.txtDetImporteCobCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetImporteCobCP
        '
        Me.txtDetImporteCobCP.BackColor = System.Drawing.Color.Azure
        Me.txtDetImporteCobCP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetImporteCobCP.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetImporteCobCP.ForeColor = System.Drawing.Color.Navy
        Me.txtDetImporteCobCP.Location = New System.Drawing.Point(332, 84)
        Me.txtDetImporteCobCP.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetImporteCobCP.Name = "txtDetImporteCobCP"
        Me.txtDetImporteCobCP.Size = New System.Drawing.Size(137, 18)
        Me.txtDetImporteCobCP.TabIndex = 50
        Me.txtDetImporteCobCP.Text = "0.00"
        Me.txtDetImporteCobCP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gray
        Me.Panel7.Location = New System.Drawing.Point(307, 8)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(2, 73)
        Me.Panel7.TabIndex = 36
        '
        'txtDetVolumenVta
        '
        Me.txtDetVolumenVta.BackColor = System.Drawing.Color.Honeydew
        Me.txtDetVolumenVta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetVolumenVta.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetVolumenVta.ForeColor = System.Drawing.Color.Navy
        Me.txtDetVolumenVta.Location = New System.Drawing.Point(132, 22)
        Me.txtDetVolumenVta.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetVolumenVta.Name = "txtDetVolumenVta"
        Me.txtDetVolumenVta.Size = New System.Drawing.Size(137, 18)
        Me.txtDetVolumenVta.TabIndex = 49
        Me.txtDetVolumenVta.Text = "0.00"
        Me.txtDetVolumenVta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(34, 24)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 17)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Volumen Venta"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(38, 45)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 17)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Importe S/IVA"
        '
        'txtDetImporteVta
        '
        Me.txtDetImporteVta.BackColor = System.Drawing.Color.Honeydew
        Me.txtDetImporteVta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetImporteVta.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetImporteVta.ForeColor = System.Drawing.Color.Navy
        Me.txtDetImporteVta.Location = New System.Drawing.Point(132, 43)
        Me.txtDetImporteVta.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetImporteVta.Name = "txtDetImporteVta"
        Me.txtDetImporteVta.Size = New System.Drawing.Size(137, 18)
        Me.txtDetImporteVta.TabIndex = 46
        Me.txtDetImporteVta.Text = "0.00"
        Me.txtDetImporteVta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(88, 2)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 17)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Totales"
        '
        'txtDetVolumenVtaCA
        '
        Me.txtDetVolumenVtaCA.BackColor = System.Drawing.Color.AntiqueWhite
        Me.txtDetVolumenVtaCA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetVolumenVtaCA.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetVolumenVtaCA.ForeColor = System.Drawing.Color.Navy
        Me.txtDetVolumenVtaCA.Location = New System.Drawing.Point(684, 22)
        Me.txtDetVolumenVtaCA.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetVolumenVtaCA.Name = "txtDetVolumenVtaCA"
        Me.txtDetVolumenVtaCA.Size = New System.Drawing.Size(137, 18)
        Me.txtDetVolumenVtaCA.TabIndex = 44
        Me.txtDetVolumenVtaCA.Text = "0.00"
        Me.txtDetVolumenVtaCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetImporteVtaCA
        '
        Me.txtDetImporteVtaCA.BackColor = System.Drawing.Color.AntiqueWhite
        Me.txtDetImporteVtaCA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetImporteVtaCA.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetImporteVtaCA.ForeColor = System.Drawing.Color.Navy
        Me.txtDetImporteVtaCA.Location = New System.Drawing.Point(684, 43)
        Me.txtDetImporteVtaCA.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetImporteVtaCA.Name = "txtDetImporteVtaCA"
        Me.txtDetImporteVtaCA.Size = New System.Drawing.Size(137, 18)
        Me.txtDetImporteVtaCA.TabIndex = 43
        Me.txtDetImporteVtaCA.Text = "0.00"
        Me.txtDetImporteVtaCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label13.Location = New System.Drawing.Point(688, 5)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(139, 17)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "Cuentas Asignadas"
        '
        'txtDetVolumenVtaCC
        '
        Me.txtDetVolumenVtaCC.BackColor = System.Drawing.Color.Honeydew
        Me.txtDetVolumenVtaCC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetVolumenVtaCC.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetVolumenVtaCC.ForeColor = System.Drawing.Color.Navy
        Me.txtDetVolumenVtaCC.Location = New System.Drawing.Point(501, 22)
        Me.txtDetVolumenVtaCC.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetVolumenVtaCC.Name = "txtDetVolumenVtaCC"
        Me.txtDetVolumenVtaCC.Size = New System.Drawing.Size(137, 18)
        Me.txtDetVolumenVtaCC.TabIndex = 41
        Me.txtDetVolumenVtaCC.Text = "0.00"
        Me.txtDetVolumenVtaCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetImporteVtaCC
        '
        Me.txtDetImporteVtaCC.BackColor = System.Drawing.Color.Honeydew
        Me.txtDetImporteVtaCC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetImporteVtaCC.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetImporteVtaCC.ForeColor = System.Drawing.Color.Navy
        Me.txtDetImporteVtaCC.Location = New System.Drawing.Point(501, 43)
        Me.txtDetImporteVtaCC.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetImporteVtaCC.Name = "txtDetImporteVtaCC"
        Me.txtDetImporteVtaCC.Size = New System.Drawing.Size(137, 18)
        Me.txtDetImporteVtaCC.TabIndex = 40
        Me.txtDetImporteVtaCC.Text = "0.00"
        Me.txtDetImporteVtaCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Green
        Me.Label14.Location = New System.Drawing.Point(517, 3)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(134, 17)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Cuentas Captadas"
        '
        'txtDetVolumenVtaCP
        '
        Me.txtDetVolumenVtaCP.BackColor = System.Drawing.Color.Azure
        Me.txtDetVolumenVtaCP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetVolumenVtaCP.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetVolumenVtaCP.ForeColor = System.Drawing.Color.Navy
        Me.txtDetVolumenVtaCP.Location = New System.Drawing.Point(332, 22)
        Me.txtDetVolumenVtaCP.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetVolumenVtaCP.Name = "txtDetVolumenVtaCP"
        Me.txtDetVolumenVtaCP.Size = New System.Drawing.Size(137, 18)
        Me.txtDetVolumenVtaCP.TabIndex = 38
        Me.txtDetVolumenVtaCP.Text = "0.00"
        Me.txtDetVolumenVtaCP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDetImporteVtaCP
        '
        Me.txtDetImporteVtaCP.BackColor = System.Drawing.Color.Azure
        Me.txtDetImporteVtaCP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetImporteVtaCP.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetImporteVtaCP.ForeColor = System.Drawing.Color.Navy
        Me.txtDetImporteVtaCP.Location = New System.Drawing.Point(332, 43)
        Me.txtDetImporteVtaCP.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetImporteVtaCP.Name = "txtDetImporteVtaCP"
        Me.txtDetImporteVtaCP.Size = New System.Drawing.Size(137, 18)
        Me.txtDetImporteVtaCP.TabIndex = 37
        Me.txtDetImporteVtaCP.Text = "0.00"
        Me.txtDetImporteVtaCP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label17.Location = New System.Drawing.Point(347, 3)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 17)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Cuentas Propias"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Gray
        Me.Panel8.Location = New System.Drawing.Point(658, 8)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(2, 73)
        Me.Panel8.TabIndex = 34
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gray
        Me.Panel9.Location = New System.Drawing.Point(482, 8)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(2, 73)
        Me.Panel9.TabIndex = 35
        '
        'txtDetRetribucion
        '
        Me.txtDetRetribucion.BackColor = System.Drawing.Color.White
        Me.txtDetRetribucion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetRetribucion.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetRetribucion.ForeColor = System.Drawing.Color.Navy
        Me.txtDetRetribucion.Location = New System.Drawing.Point(478, 118)
        Me.txtDetRetribucion.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetRetribucion.Name = "txtDetRetribucion"
        Me.txtDetRetribucion.Size = New System.Drawing.Size(137, 18)
        Me.txtDetRetribucion.TabIndex = 53
        Me.txtDetRetribucion.Text = "0.00"
        Me.txtDetRetribucion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(374, 115)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 17)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "Retribución  $"
        '
        'txtVendedor
        '
        Me.txtVendedor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVendedor.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVendedor.Location = New System.Drawing.Point(25, 28)
        Me.txtVendedor.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVendedor.Name = "txtVendedor"
        Me.txtVendedor.Size = New System.Drawing.Size(304, 18)
        Me.txtVendedor.TabIndex = 5
        Me.txtVendedor.Text = "Nombre del Vendedor"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 6)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(147, 14)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Detalle Retribucion de "
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label23.Location = New System.Drawing.Point(22, 41)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(307, 13)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "__________________________________________________"
        '
        'pnlCabeceraGrid
        '
        Me.pnlCabeceraGrid.Controls.Add(Me.GridHeader)
        Me.pnlCabeceraGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCabeceraGrid.Location = New System.Drawing.Point(2, 138)
        Me.pnlCabeceraGrid.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlCabeceraGrid.Name = "pnlCabeceraGrid"
        Me.pnlCabeceraGrid.Size = New System.Drawing.Size(1244, 15)
        Me.pnlCabeceraGrid.TabIndex = 673
        '
        'GridHeader
        '
        Me.GridHeader.AllowUserToAddRows = False
        Me.GridHeader.AllowUserToDeleteRows = False
        Me.GridHeader.BackgroundColor = System.Drawing.Color.White
        Me.GridHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridHeader.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHeader.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHeader.ColumnHeadersVisible = False
        Me.GridHeader.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColEnBlanco, Me.ColTotales, Me.ColCtasPropias, Me.ColCtasCaptadas, Me.ColCtasAsignadas, Me.ColRetribuciones})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHeader.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHeader.EnableHeadersVisualStyles = False
        Me.GridHeader.GridColor = System.Drawing.Color.White
        Me.GridHeader.Location = New System.Drawing.Point(0, 0)
        Me.GridHeader.MultiSelect = False
        Me.GridHeader.Name = "GridHeader"
        Me.GridHeader.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHeader.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridHeader.RowHeadersVisible = False
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHeader.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.GridHeader.RowTemplate.Height = 32
        Me.GridHeader.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHeader.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridHeader.Size = New System.Drawing.Size(1244, 15)
        Me.GridHeader.TabIndex = 676
        '
        'ColEnBlanco
        '
        Me.ColEnBlanco.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColEnBlanco.HeaderText = ""
        Me.ColEnBlanco.Name = "ColEnBlanco"
        Me.ColEnBlanco.ReadOnly = True
        Me.ColEnBlanco.Visible = False
        '
        'ColTotales
        '
        Me.ColTotales.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColTotales.FillWeight = 300.0!
        Me.ColTotales.HeaderText = "Totales"
        Me.ColTotales.Name = "ColTotales"
        Me.ColTotales.ReadOnly = True
        Me.ColTotales.Width = 86
        '
        'ColCtasPropias
        '
        Me.ColCtasPropias.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColCtasPropias.HeaderText = "Cuentas Propias"
        Me.ColCtasPropias.Name = "ColCtasPropias"
        Me.ColCtasPropias.ReadOnly = True
        Me.ColCtasPropias.Width = 135
        '
        'ColCtasCaptadas
        '
        Me.ColCtasCaptadas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColCtasCaptadas.HeaderText = "Cuentas Captadas"
        Me.ColCtasCaptadas.Name = "ColCtasCaptadas"
        Me.ColCtasCaptadas.ReadOnly = True
        Me.ColCtasCaptadas.Width = 148
        '
        'ColCtasAsignadas
        '
        Me.ColCtasAsignadas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColCtasAsignadas.HeaderText = "Cuentas Asignadas"
        Me.ColCtasAsignadas.Name = "ColCtasAsignadas"
        Me.ColCtasAsignadas.ReadOnly = True
        Me.ColCtasAsignadas.Width = 153
        '
        'ColRetribuciones
        '
        Me.ColRetribuciones.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColRetribuciones.HeaderText = "Retribuciones"
        Me.ColRetribuciones.Name = "ColRetribuciones"
        Me.ColRetribuciones.ReadOnly = True
        Me.ColRetribuciones.Width = 130
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabPage1)
        Me.SSTab.Controls.Add(Me.TabPage2)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1262, 557)
        Me.SSTab.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgGral)
        Me.TabPage1.Controls.Add(Me.FrameConsultas)
        Me.TabPage1.Controls.Add(Me.TBP_Base)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1254, 531)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgGral
        '
        Me.dgGral.AllowUserToAddRows = False
        Me.dgGral.AllowUserToDeleteRows = False
        Me.dgGral.BackgroundColor = System.Drawing.Color.White
        Me.dgGral.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgGral.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGral.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgGral.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGral.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id_Empleado, Me.Nombre, Me.Posicion, Me.ImporteVtaTotal, Me.VolumenVtaTotal, Me.ImporteCobTotal, Me.VolumenCobTotal, Me.CtaPropia_ImporteVta, Me.CtaPropia_VolumenVta, Me.CtaPropia_ImporteCob, Me.CtaPropia_VolumenCob, Me.CtaCaptada_ImporteVta, Me.CtaCaptada_VolumenVta, Me.CtaCaptada_ImporteCob, Me.CtaCaptada_VolumenCob, Me.CtaAsignada_ImporteVta, Me.CtaAsignada_VolumenVta, Me.CtaAsignada_ImporteCob, Me.CtaAsignada_VolumenCob, Me.RetribucionTotal, Me.RetribucionCtaPropia, Me.RetribucionCtaCaptada, Me.RetribucionCtaAsignada})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgGral.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgGral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgGral.EnableHeadersVisualStyles = False
        Me.dgGral.GridColor = System.Drawing.Color.White
        Me.dgGral.Location = New System.Drawing.Point(3, 158)
        Me.dgGral.Name = "dgGral"
        Me.dgGral.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGral.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgGral.RowHeadersVisible = False
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGral.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgGral.RowTemplate.Height = 32
        Me.dgGral.Size = New System.Drawing.Size(1248, 238)
        Me.dgGral.TabIndex = 675
        '
        'Id_Empleado
        '
        Me.Id_Empleado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Id_Empleado.DataPropertyName = "Id_Empleado"
        Me.Id_Empleado.Frozen = True
        Me.Id_Empleado.HeaderText = "Id_Empleado"
        Me.Id_Empleado.Name = "Id_Empleado"
        Me.Id_Empleado.ReadOnly = True
        Me.Id_Empleado.Visible = False
        '
        'Nombre
        '
        Me.Nombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Nombre.DataPropertyName = "Nombre"
        Me.Nombre.FillWeight = 500.0!
        Me.Nombre.Frozen = True
        Me.Nombre.HeaderText = "Nombre"
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ReadOnly = True
        Me.Nombre.Width = 75
        '
        'Posicion
        '
        Me.Posicion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Posicion.DataPropertyName = "Posicion"
        Me.Posicion.Frozen = True
        Me.Posicion.HeaderText = "Posición"
        Me.Posicion.Name = "Posicion"
        Me.Posicion.ReadOnly = True
        Me.Posicion.Width = 77
        '
        'ImporteVtaTotal
        '
        Me.ImporteVtaTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ImporteVtaTotal.DataPropertyName = "ImporteVtaTotal"
        Me.ImporteVtaTotal.HeaderText = "$ Importe Venta Total"
        Me.ImporteVtaTotal.Name = "ImporteVtaTotal"
        Me.ImporteVtaTotal.ReadOnly = True
        Me.ImporteVtaTotal.Width = 116
        '
        'VolumenVtaTotal
        '
        Me.VolumenVtaTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.VolumenVtaTotal.DataPropertyName = "VolumenVtaTotal"
        Me.VolumenVtaTotal.HeaderText = "Volumen Venta Total"
        Me.VolumenVtaTotal.Name = "VolumenVtaTotal"
        Me.VolumenVtaTotal.ReadOnly = True
        Me.VolumenVtaTotal.Width = 109
        '
        'ImporteCobTotal
        '
        Me.ImporteCobTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ImporteCobTotal.DataPropertyName = "ImporteCobTotal"
        Me.ImporteCobTotal.HeaderText = "$ Importe Cobrado Total"
        Me.ImporteCobTotal.Name = "ImporteCobTotal"
        Me.ImporteCobTotal.ReadOnly = True
        Me.ImporteCobTotal.Width = 129
        '
        'VolumenCobTotal
        '
        Me.VolumenCobTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.VolumenCobTotal.DataPropertyName = "VolumenCobTotal"
        Me.VolumenCobTotal.HeaderText = "Volumen Cobrado Total"
        Me.VolumenCobTotal.Name = "VolumenCobTotal"
        Me.VolumenCobTotal.ReadOnly = True
        Me.VolumenCobTotal.Width = 122
        '
        'CtaPropia_ImporteVta
        '
        Me.CtaPropia_ImporteVta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaPropia_ImporteVta.DataPropertyName = "CtaPropia_ImporteVta"
        Me.CtaPropia_ImporteVta.HeaderText = "$ Importe Vta"
        Me.CtaPropia_ImporteVta.Name = "CtaPropia_ImporteVta"
        Me.CtaPropia_ImporteVta.ReadOnly = True
        Me.CtaPropia_ImporteVta.Width = 101
        '
        'CtaPropia_VolumenVta
        '
        Me.CtaPropia_VolumenVta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaPropia_VolumenVta.DataPropertyName = "CtaPropia_VolumenVta"
        Me.CtaPropia_VolumenVta.HeaderText = "Volumen Vta"
        Me.CtaPropia_VolumenVta.Name = "CtaPropia_VolumenVta"
        Me.CtaPropia_VolumenVta.ReadOnly = True
        Me.CtaPropia_VolumenVta.Width = 94
        '
        'CtaPropia_ImporteCob
        '
        Me.CtaPropia_ImporteCob.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaPropia_ImporteCob.DataPropertyName = "CtaPropia_ImporteCob"
        Me.CtaPropia_ImporteCob.HeaderText = "$ Importe Cobrado"
        Me.CtaPropia_ImporteCob.Name = "CtaPropia_ImporteCob"
        Me.CtaPropia_ImporteCob.ReadOnly = True
        Me.CtaPropia_ImporteCob.Width = 126
        '
        'CtaPropia_VolumenCob
        '
        Me.CtaPropia_VolumenCob.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaPropia_VolumenCob.DataPropertyName = "CtaPropia_VolumenCob"
        Me.CtaPropia_VolumenCob.HeaderText = "Volumen Cobrado"
        Me.CtaPropia_VolumenCob.Name = "CtaPropia_VolumenCob"
        Me.CtaPropia_VolumenCob.ReadOnly = True
        Me.CtaPropia_VolumenCob.Width = 119
        '
        'CtaCaptada_ImporteVta
        '
        Me.CtaCaptada_ImporteVta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaCaptada_ImporteVta.DataPropertyName = "CtaCaptada_ImporteVta"
        Me.CtaCaptada_ImporteVta.HeaderText = "$ Importe Vta"
        Me.CtaCaptada_ImporteVta.Name = "CtaCaptada_ImporteVta"
        Me.CtaCaptada_ImporteVta.ReadOnly = True
        Me.CtaCaptada_ImporteVta.Width = 101
        '
        'CtaCaptada_VolumenVta
        '
        Me.CtaCaptada_VolumenVta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaCaptada_VolumenVta.DataPropertyName = "CtaCaptada_VolumenVta"
        Me.CtaCaptada_VolumenVta.HeaderText = "Volumen Vta"
        Me.CtaCaptada_VolumenVta.Name = "CtaCaptada_VolumenVta"
        Me.CtaCaptada_VolumenVta.ReadOnly = True
        Me.CtaCaptada_VolumenVta.Width = 94
        '
        'CtaCaptada_ImporteCob
        '
        Me.CtaCaptada_ImporteCob.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaCaptada_ImporteCob.DataPropertyName = "CtaCaptada_ImporteCob"
        Me.CtaCaptada_ImporteCob.HeaderText = "$ Importe Cobrado"
        Me.CtaCaptada_ImporteCob.Name = "CtaCaptada_ImporteCob"
        Me.CtaCaptada_ImporteCob.ReadOnly = True
        Me.CtaCaptada_ImporteCob.Width = 126
        '
        'CtaCaptada_VolumenCob
        '
        Me.CtaCaptada_VolumenCob.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaCaptada_VolumenCob.DataPropertyName = "CtaCaptada_VolumenCob"
        Me.CtaCaptada_VolumenCob.HeaderText = "Volumen Cobrado"
        Me.CtaCaptada_VolumenCob.Name = "CtaCaptada_VolumenCob"
        Me.CtaCaptada_VolumenCob.ReadOnly = True
        Me.CtaCaptada_VolumenCob.Width = 119
        '
        'CtaAsignada_ImporteVta
        '
        Me.CtaAsignada_ImporteVta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaAsignada_ImporteVta.DataPropertyName = "CtaAsignada_ImporteVta"
        Me.CtaAsignada_ImporteVta.HeaderText = "$ Importe Vta"
        Me.CtaAsignada_ImporteVta.Name = "CtaAsignada_ImporteVta"
        Me.CtaAsignada_ImporteVta.ReadOnly = True
        Me.CtaAsignada_ImporteVta.Width = 101
        '
        'CtaAsignada_VolumenVta
        '
        Me.CtaAsignada_VolumenVta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaAsignada_VolumenVta.DataPropertyName = "CtaAsignada_VolumenVta"
        Me.CtaAsignada_VolumenVta.HeaderText = "Volumen Vta"
        Me.CtaAsignada_VolumenVta.Name = "CtaAsignada_VolumenVta"
        Me.CtaAsignada_VolumenVta.ReadOnly = True
        Me.CtaAsignada_VolumenVta.Width = 94
        '
        'CtaAsignada_ImporteCob
        '
        Me.CtaAsignada_ImporteCob.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaAsignada_ImporteCob.DataPropertyName = "CtaAsignada_ImporteCob"
        Me.CtaAsignada_ImporteCob.HeaderText = "$ Importe Cobrado"
        Me.CtaAsignada_ImporteCob.Name = "CtaAsignada_ImporteCob"
        Me.CtaAsignada_ImporteCob.ReadOnly = True
        Me.CtaAsignada_ImporteCob.Width = 126
        '
        'CtaAsignada_VolumenCob
        '
        Me.CtaAsignada_VolumenCob.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CtaAsignada_VolumenCob.DataPropertyName = "CtaAsignada_VolumenCob"
        Me.CtaAsignada_VolumenCob.HeaderText = "Volumen Cobrado"
        Me.CtaAsignada_VolumenCob.Name = "CtaAsignada_VolumenCob"
        Me.CtaAsignada_VolumenCob.ReadOnly = True
        Me.CtaAsignada_VolumenCob.Width = 119
        '
        'RetribucionTotal
        '
        Me.RetribucionTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RetribucionTotal.DataPropertyName = "RetribucionTotal"
        Me.RetribucionTotal.HeaderText = "$ Total"
        Me.RetribucionTotal.Name = "RetribucionTotal"
        Me.RetribucionTotal.ReadOnly = True
        Me.RetribucionTotal.Width = 65
        '
        'RetribucionCtaPropia
        '
        Me.RetribucionCtaPropia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RetribucionCtaPropia.DataPropertyName = "RetribucionCtaPropia"
        Me.RetribucionCtaPropia.HeaderText = "$ Propias"
        Me.RetribucionCtaPropia.Name = "RetribucionCtaPropia"
        Me.RetribucionCtaPropia.ReadOnly = True
        Me.RetribucionCtaPropia.Width = 77
        '
        'RetribucionCtaCaptada
        '
        Me.RetribucionCtaCaptada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RetribucionCtaCaptada.DataPropertyName = "RetribucionCtaCaptada"
        Me.RetribucionCtaCaptada.HeaderText = "$ Captadas"
        Me.RetribucionCtaCaptada.Name = "RetribucionCtaCaptada"
        Me.RetribucionCtaCaptada.ReadOnly = True
        Me.RetribucionCtaCaptada.Width = 86
        '
        'RetribucionCtaAsignada
        '
        Me.RetribucionCtaAsignada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RetribucionCtaAsignada.DataPropertyName = "RetribucionCtaAsignada"
        Me.RetribucionCtaAsignada.HeaderText = "$ Asignadas"
        Me.RetribucionCtaAsignada.Name = "RetribucionCtaAsignada"
        Me.RetribucionCtaAsignada.ReadOnly = True
        Me.RetribucionCtaAsignada.Width = 91
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Controls.Add(Me.Label12)
        Me.FrameConsultas.Controls.Add(Me.Label16)
        Me.FrameConsultas.Controls.Add(Me.cmb_Perido_Obj)
        Me.FrameConsultas.Controls.Add(Me.cmb_Ejercicio_Obj)
        Me.FrameConsultas.Controls.Add(Me.chkEmpleados)
        Me.FrameConsultas.Controls.Add(Me.lbEmpleados)
        Me.FrameConsultas.Controls.Add(Me.ChkRegiones)
        Me.FrameConsultas.Controls.Add(Me.ChkZonas)
        Me.FrameConsultas.Controls.Add(Me.lbRegion)
        Me.FrameConsultas.Controls.Add(Me.lbZonas)
        Me.FrameConsultas.Controls.Add(Me.BtnExporta_a_Excel)
        Me.FrameConsultas.Controls.Add(Me.cmdRefrescar)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 396)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameConsultas.Size = New System.Drawing.Size(1248, 132)
        Me.FrameConsultas.TabIndex = 3
        Me.FrameConsultas.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(430, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 13)
        Me.Label12.TabIndex = 677
        Me.Label12.Text = "Mes"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(410, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 13)
        Me.Label16.TabIndex = 676
        Me.Label16.Text = "Ejercicio"
        '
        'cmb_Perido_Obj
        '
        Me.cmb_Perido_Obj.BackColor = System.Drawing.Color.White
        Me.cmb_Perido_Obj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Perido_Obj.FormattingEnabled = True
        Me.cmb_Perido_Obj.Items.AddRange(New Object() {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.cmb_Perido_Obj.Location = New System.Drawing.Point(459, 102)
        Me.cmb_Perido_Obj.Name = "cmb_Perido_Obj"
        Me.cmb_Perido_Obj.Size = New System.Drawing.Size(86, 21)
        Me.cmb_Perido_Obj.TabIndex = 675
        '
        'cmb_Ejercicio_Obj
        '
        Me.cmb_Ejercicio_Obj.BackColor = System.Drawing.Color.White
        Me.cmb_Ejercicio_Obj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Ejercicio_Obj.FormattingEnabled = True
        Me.cmb_Ejercicio_Obj.Location = New System.Drawing.Point(459, 76)
        Me.cmb_Ejercicio_Obj.MaxLength = 4
        Me.cmb_Ejercicio_Obj.Name = "cmb_Ejercicio_Obj"
        Me.cmb_Ejercicio_Obj.Size = New System.Drawing.Size(76, 21)
        Me.cmb_Ejercicio_Obj.TabIndex = 674
        '
        'chkEmpleados
        '
        Me.chkEmpleados.AutoSize = True
        Me.chkEmpleados.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkEmpleados.Location = New System.Drawing.Point(206, 15)
        Me.chkEmpleados.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.chkEmpleados.Name = "chkEmpleados"
        Me.chkEmpleados.Size = New System.Drawing.Size(91, 18)
        Me.chkEmpleados.TabIndex = 673
        Me.chkEmpleados.Text = "Empleados"
        Me.chkEmpleados.UseVisualStyleBackColor = True
        '
        'lbEmpleados
        '
        Me.lbEmpleados.BackColor = System.Drawing.Color.White
        Me.lbEmpleados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEmpleados.FormattingEnabled = True
        Me.lbEmpleados.Location = New System.Drawing.Point(206, 34)
        Me.lbEmpleados.Name = "lbEmpleados"
        Me.lbEmpleados.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbEmpleados.Size = New System.Drawing.Size(197, 95)
        Me.lbEmpleados.TabIndex = 672
        '
        'ChkRegiones
        '
        Me.ChkRegiones.AutoSize = True
        Me.ChkRegiones.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ChkRegiones.Location = New System.Drawing.Point(7, 13)
        Me.ChkRegiones.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.ChkRegiones.Name = "ChkRegiones"
        Me.ChkRegiones.Size = New System.Drawing.Size(75, 21)
        Me.ChkRegiones.TabIndex = 670
        Me.ChkRegiones.Text = "Region"
        Me.ChkRegiones.UseVisualStyleBackColor = True
        '
        'ChkZonas
        '
        Me.ChkZonas.AutoSize = True
        Me.ChkZonas.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ChkZonas.Location = New System.Drawing.Point(106, 15)
        Me.ChkZonas.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.ChkZonas.Name = "ChkZonas"
        Me.ChkZonas.Size = New System.Drawing.Size(56, 18)
        Me.ChkZonas.TabIndex = 668
        Me.ChkZonas.Text = "Zona"
        Me.ChkZonas.UseVisualStyleBackColor = True
        '
        'lbRegion
        '
        Me.lbRegion.FormattingEnabled = True
        Me.lbRegion.Location = New System.Drawing.Point(8, 34)
        Me.lbRegion.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.lbRegion.Name = "lbRegion"
        Me.lbRegion.ScrollAlwaysVisible = True
        Me.lbRegion.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbRegion.Size = New System.Drawing.Size(95, 95)
        Me.lbRegion.TabIndex = 662
        '
        'lbZonas
        '
        Me.lbZonas.FormattingEnabled = True
        Me.lbZonas.Location = New System.Drawing.Point(106, 34)
        Me.lbZonas.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.lbZonas.Name = "lbZonas"
        Me.lbZonas.ScrollAlwaysVisible = True
        Me.lbZonas.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbZonas.Size = New System.Drawing.Size(95, 95)
        Me.lbZonas.TabIndex = 658
        '
        'BtnExporta_a_Excel
        '
        Me.BtnExporta_a_Excel.BackColor = System.Drawing.Color.Honeydew
        Me.BtnExporta_a_Excel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnExporta_a_Excel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnExporta_a_Excel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExporta_a_Excel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExporta_a_Excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExporta_a_Excel.Image = CType(resources.GetObject("BtnExporta_a_Excel.Image"), System.Drawing.Image)
        Me.BtnExporta_a_Excel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExporta_a_Excel.Location = New System.Drawing.Point(723, 78)
        Me.BtnExporta_a_Excel.Name = "BtnExporta_a_Excel"
        Me.BtnExporta_a_Excel.Size = New System.Drawing.Size(86, 45)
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
        Me.cmdRefrescar.Location = New System.Drawing.Point(620, 78)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(86, 45)
        Me.cmdRefrescar.TabIndex = 9
        Me.cmdRefrescar.Text = "&Refrescar"
        Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefrescar.UseVisualStyleBackColor = False
        '
        'TBP_Base
        '
        Me.TBP_Base.AutoSize = True
        Me.TBP_Base.BackColor = System.Drawing.Color.White
        Me.TBP_Base.ColumnCount = 1
        Me.TBP_Base.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TBP_Base.Controls.Add(Me.TLP_MenuSuperior, 0, 0)
        Me.TBP_Base.Controls.Add(Me.pnlCabeceraGrid, 0, 1)
        Me.TBP_Base.Dock = System.Windows.Forms.DockStyle.Top
        Me.TBP_Base.Location = New System.Drawing.Point(3, 3)
        Me.TBP_Base.Name = "TBP_Base"
        Me.TBP_Base.RowCount = 2
        Me.TBP_Base.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TBP_Base.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TBP_Base.Size = New System.Drawing.Size(1248, 155)
        Me.TBP_Base.TabIndex = 1
        '
        'TLP_MenuSuperior
        '
        Me.TLP_MenuSuperior.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TLP_MenuSuperior.ColumnCount = 5
        Me.TBP_Base.SetColumnSpan(Me.TLP_MenuSuperior, 3)
        Me.TLP_MenuSuperior.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TLP_MenuSuperior.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TLP_MenuSuperior.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TLP_MenuSuperior.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TLP_MenuSuperior.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TLP_MenuSuperior.Controls.Add(Me.pnlGrafica_Gral, 1, 0)
        Me.TLP_MenuSuperior.Controls.Add(Me.pnlTotales_Gral, 0, 0)
        Me.TLP_MenuSuperior.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLP_MenuSuperior.Location = New System.Drawing.Point(3, 3)
        Me.TLP_MenuSuperior.Name = "TLP_MenuSuperior"
        Me.TLP_MenuSuperior.RowCount = 1
        Me.TLP_MenuSuperior.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLP_MenuSuperior.Size = New System.Drawing.Size(1242, 130)
        Me.TLP_MenuSuperior.TabIndex = 1
        '
        'pnlGrafica_Gral
        '
        Me.pnlGrafica_Gral.BackColor = System.Drawing.Color.AliceBlue
        Me.TLP_MenuSuperior.SetColumnSpan(Me.pnlGrafica_Gral, 2)
        Me.pnlGrafica_Gral.Controls.Add(Me.Label22)
        Me.pnlGrafica_Gral.Controls.Add(Me.PorcComCA)
        Me.pnlGrafica_Gral.Controls.Add(Me.PorcComCC)
        Me.pnlGrafica_Gral.Controls.Add(Me.PorcComCP)
        Me.pnlGrafica_Gral.Controls.Add(Me.PictureBox3)
        Me.pnlGrafica_Gral.Controls.Add(Me.PictureBox2)
        Me.pnlGrafica_Gral.Controls.Add(Me.PictureBox1)
        Me.pnlGrafica_Gral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrafica_Gral.ForeColor = System.Drawing.Color.White
        Me.pnlGrafica_Gral.Location = New System.Drawing.Point(887, 2)
        Me.pnlGrafica_Gral.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlGrafica_Gral.Name = "pnlGrafica_Gral"
        Me.pnlGrafica_Gral.Size = New System.Drawing.Size(353, 126)
        Me.pnlGrafica_Gral.TabIndex = 3
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(47, 5)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(285, 17)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "Distribución Retribución por tipo Cuenta"
        '
        'PorcComCA
        '
        Me.PorcComCA.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PorcComCA.ForeColor = System.Drawing.Color.OrangeRed
        Me.PorcComCA.Location = New System.Drawing.Point(218, 91)
        Me.PorcComCA.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.PorcComCA.Name = "PorcComCA"
        Me.PorcComCA.Size = New System.Drawing.Size(60, 17)
        Me.PorcComCA.TabIndex = 45
        Me.PorcComCA.Text = "55 %"
        Me.PorcComCA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PorcComCC
        '
        Me.PorcComCC.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PorcComCC.ForeColor = System.Drawing.Color.Green
        Me.PorcComCC.Location = New System.Drawing.Point(142, 91)
        Me.PorcComCC.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.PorcComCC.Name = "PorcComCC"
        Me.PorcComCC.Size = New System.Drawing.Size(60, 17)
        Me.PorcComCC.TabIndex = 44
        Me.PorcComCC.Text = "15 %"
        Me.PorcComCC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PorcComCP
        '
        Me.PorcComCP.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PorcComCP.ForeColor = System.Drawing.Color.MediumBlue
        Me.PorcComCP.Location = New System.Drawing.Point(51, 91)
        Me.PorcComCP.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.PorcComCP.Name = "PorcComCP"
        Me.PorcComCP.Size = New System.Drawing.Size(60, 17)
        Me.PorcComCP.TabIndex = 43
        Me.PorcComCP.Text = "30 %"
        Me.PorcComCP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(226, 28)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(46, 61)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(150, 28)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(46, 61)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(63, 28)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(46, 61)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'pnlTotales_Gral
        '
        Me.pnlTotales_Gral.BackColor = System.Drawing.Color.AliceBlue
        Me.TLP_MenuSuperior.SetColumnSpan(Me.pnlTotales_Gral, 3)
        Me.pnlTotales_Gral.Controls.Add(Me.txtRetribucionCtaAsignada)
        Me.pnlTotales_Gral.Controls.Add(Me.txtRetribucionCtaCaptada)
        Me.pnlTotales_Gral.Controls.Add(Me.txtRetribucionCtaPropia)
        Me.pnlTotales_Gral.Controls.Add(Me.Panel5)
        Me.pnlTotales_Gral.Controls.Add(Me.Panel4)
        Me.pnlTotales_Gral.Controls.Add(Me.txtRetribucionTotal)
        Me.pnlTotales_Gral.Controls.Add(Me.Label2)
        Me.pnlTotales_Gral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTotales_Gral.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlTotales_Gral.ForeColor = System.Drawing.Color.White
        Me.pnlTotales_Gral.Location = New System.Drawing.Point(2, 2)
        Me.pnlTotales_Gral.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlTotales_Gral.Name = "pnlTotales_Gral"
        Me.pnlTotales_Gral.Size = New System.Drawing.Size(881, 126)
        Me.pnlTotales_Gral.TabIndex = 2
        '
        'txtRetribucionCtaAsignada
        '
        Me.txtRetribucionCtaAsignada.BackColor = System.Drawing.Color.White
        Me.txtRetribucionCtaAsignada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRetribucionCtaAsignada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRetribucionCtaAsignada.ForeColor = System.Drawing.Color.Navy
        Me.txtRetribucionCtaAsignada.Location = New System.Drawing.Point(674, 104)
        Me.txtRetribucionCtaAsignada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRetribucionCtaAsignada.Name = "txtRetribucionCtaAsignada"
        Me.txtRetribucionCtaAsignada.Size = New System.Drawing.Size(137, 18)
        Me.txtRetribucionCtaAsignada.TabIndex = 50
        Me.txtRetribucionCtaAsignada.Text = "0.00"
        Me.txtRetribucionCtaAsignada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRetribucionCtaCaptada
        '
        Me.txtRetribucionCtaCaptada.BackColor = System.Drawing.Color.White
        Me.txtRetribucionCtaCaptada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRetribucionCtaCaptada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRetribucionCtaCaptada.ForeColor = System.Drawing.Color.Navy
        Me.txtRetribucionCtaCaptada.Location = New System.Drawing.Point(503, 104)
        Me.txtRetribucionCtaCaptada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRetribucionCtaCaptada.Name = "txtRetribucionCtaCaptada"
        Me.txtRetribucionCtaCaptada.Size = New System.Drawing.Size(137, 18)
        Me.txtRetribucionCtaCaptada.TabIndex = 49
        Me.txtRetribucionCtaCaptada.Text = "0.00"
        Me.txtRetribucionCtaCaptada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRetribucionCtaPropia
        '
        Me.txtRetribucionCtaPropia.BackColor = System.Drawing.Color.White
        Me.txtRetribucionCtaPropia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRetribucionCtaPropia.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRetribucionCtaPropia.ForeColor = System.Drawing.Color.Navy
        Me.txtRetribucionCtaPropia.Location = New System.Drawing.Point(334, 104)
        Me.txtRetribucionCtaPropia.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRetribucionCtaPropia.Name = "txtRetribucionCtaPropia"
        Me.txtRetribucionCtaPropia.Size = New System.Drawing.Size(137, 18)
        Me.txtRetribucionCtaPropia.TabIndex = 48
        Me.txtRetribucionCtaPropia.Text = "0.00"
        Me.txtRetribucionCtaPropia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.txtVolumenCobTotal)
        Me.Panel5.Controls.Add(Me.txtVolumenCobCtaAsignada)
        Me.Panel5.Controls.Add(Me.txtVolumenCobCtaCaptada)
        Me.Panel5.Controls.Add(Me.txtVolumenCobCtaPropia)
        Me.Panel5.Controls.Add(Me.lblMes)
        Me.Panel5.Controls.Add(Me.lblEjercicio)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.txtTotalCobrado)
        Me.Panel5.Controls.Add(Me.txtCobradoCtaAsignada)
        Me.Panel5.Controls.Add(Me.txtCobradoCtaCaptada)
        Me.Panel5.Controls.Add(Me.txtCobradoCtaPropia)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Controls.Add(Me.txtVolumenTotal)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.txtImporteTotal)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.txtVolumenVtaCtaAsignada)
        Me.Panel5.Controls.Add(Me.txtImporteCtaAsignada)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.txtVolumenVtaCtaCaptada)
        Me.Panel5.Controls.Add(Me.txtImporteCtaCaptada)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.txtVolumenVtaCtaPropia)
        Me.Panel5.Controls.Add(Me.txtImporteCtaPropia)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Location = New System.Drawing.Point(2, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(878, 98)
        Me.Panel5.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(18, 58)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 17)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Volumen Cobrado"
        '
        'txtVolumenCobTotal
        '
        Me.txtVolumenCobTotal.BackColor = System.Drawing.Color.Honeydew
        Me.txtVolumenCobTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenCobTotal.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenCobTotal.ForeColor = System.Drawing.Color.Navy
        Me.txtVolumenCobTotal.Location = New System.Drawing.Point(132, 58)
        Me.txtVolumenCobTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenCobTotal.Name = "txtVolumenCobTotal"
        Me.txtVolumenCobTotal.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenCobTotal.TabIndex = 60
        Me.txtVolumenCobTotal.Text = "0.00"
        Me.txtVolumenCobTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVolumenCobCtaAsignada
        '
        Me.txtVolumenCobCtaAsignada.BackColor = System.Drawing.Color.AntiqueWhite
        Me.txtVolumenCobCtaAsignada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenCobCtaAsignada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenCobCtaAsignada.ForeColor = System.Drawing.Color.Navy
        Me.txtVolumenCobCtaAsignada.Location = New System.Drawing.Point(684, 58)
        Me.txtVolumenCobCtaAsignada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenCobCtaAsignada.Name = "txtVolumenCobCtaAsignada"
        Me.txtVolumenCobCtaAsignada.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenCobCtaAsignada.TabIndex = 59
        Me.txtVolumenCobCtaAsignada.Text = "0.00"
        Me.txtVolumenCobCtaAsignada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVolumenCobCtaCaptada
        '
        Me.txtVolumenCobCtaCaptada.BackColor = System.Drawing.Color.Honeydew
        Me.txtVolumenCobCtaCaptada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenCobCtaCaptada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenCobCtaCaptada.ForeColor = System.Drawing.Color.Navy
        Me.txtVolumenCobCtaCaptada.Location = New System.Drawing.Point(501, 58)
        Me.txtVolumenCobCtaCaptada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenCobCtaCaptada.Name = "txtVolumenCobCtaCaptada"
        Me.txtVolumenCobCtaCaptada.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenCobCtaCaptada.TabIndex = 58
        Me.txtVolumenCobCtaCaptada.Text = "0.00"
        Me.txtVolumenCobCtaCaptada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVolumenCobCtaPropia
        '
        Me.txtVolumenCobCtaPropia.BackColor = System.Drawing.Color.Azure
        Me.txtVolumenCobCtaPropia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenCobCtaPropia.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenCobCtaPropia.ForeColor = System.Drawing.Color.Navy
        Me.txtVolumenCobCtaPropia.Location = New System.Drawing.Point(332, 58)
        Me.txtVolumenCobCtaPropia.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenCobCtaPropia.Name = "txtVolumenCobCtaPropia"
        Me.txtVolumenCobCtaPropia.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenCobCtaPropia.TabIndex = 57
        Me.txtVolumenCobCtaPropia.Text = "0.00"
        Me.txtVolumenCobCtaPropia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMes
        '
        Me.lblMes.AutoSize = True
        Me.lblMes.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblMes.ForeColor = System.Drawing.Color.DimGray
        Me.lblMes.Location = New System.Drawing.Point(2, 25)
        Me.lblMes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMes.Name = "lblMes"
        Me.lblMes.Size = New System.Drawing.Size(16, 17)
        Me.lblMes.TabIndex = 56
        Me.lblMes.Text = "P"
        Me.lblMes.Visible = False
        '
        'lblEjercicio
        '
        Me.lblEjercicio.AutoSize = True
        Me.lblEjercicio.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblEjercicio.ForeColor = System.Drawing.Color.DimGray
        Me.lblEjercicio.Location = New System.Drawing.Point(2, 8)
        Me.lblEjercicio.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblEjercicio.Name = "lblEjercicio"
        Me.lblEjercicio.Size = New System.Drawing.Size(16, 17)
        Me.lblEjercicio.TabIndex = 55
        Me.lblEjercicio.Text = "E"
        Me.lblEjercicio.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(22, 77)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 17)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Importe Cobrado"
        '
        'txtTotalCobrado
        '
        Me.txtTotalCobrado.BackColor = System.Drawing.Color.Honeydew
        Me.txtTotalCobrado.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalCobrado.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCobrado.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalCobrado.Location = New System.Drawing.Point(132, 77)
        Me.txtTotalCobrado.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTotalCobrado.Name = "txtTotalCobrado"
        Me.txtTotalCobrado.Size = New System.Drawing.Size(137, 18)
        Me.txtTotalCobrado.TabIndex = 53
        Me.txtTotalCobrado.Text = "0.00"
        Me.txtTotalCobrado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCobradoCtaAsignada
        '
        Me.txtCobradoCtaAsignada.BackColor = System.Drawing.Color.AntiqueWhite
        Me.txtCobradoCtaAsignada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCobradoCtaAsignada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCobradoCtaAsignada.ForeColor = System.Drawing.Color.Navy
        Me.txtCobradoCtaAsignada.Location = New System.Drawing.Point(684, 77)
        Me.txtCobradoCtaAsignada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCobradoCtaAsignada.Name = "txtCobradoCtaAsignada"
        Me.txtCobradoCtaAsignada.Size = New System.Drawing.Size(137, 18)
        Me.txtCobradoCtaAsignada.TabIndex = 52
        Me.txtCobradoCtaAsignada.Text = "0.00"
        Me.txtCobradoCtaAsignada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCobradoCtaCaptada
        '
        Me.txtCobradoCtaCaptada.BackColor = System.Drawing.Color.Honeydew
        Me.txtCobradoCtaCaptada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCobradoCtaCaptada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCobradoCtaCaptada.ForeColor = System.Drawing.Color.Navy
        Me.txtCobradoCtaCaptada.Location = New System.Drawing.Point(501, 77)
        Me.txtCobradoCtaCaptada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCobradoCtaCaptada.Name = "txtCobradoCtaCaptada"
        Me.txtCobradoCtaCaptada.Size = New System.Drawing.Size(137, 18)
        Me.txtCobradoCtaCaptada.TabIndex = 51
        Me.txtCobradoCtaCaptada.Text = "0.00"
        Me.txtCobradoCtaCaptada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCobradoCtaPropia
        '
        Me.txtCobradoCtaPropia.BackColor = System.Drawing.Color.Azure
        Me.txtCobradoCtaPropia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCobradoCtaPropia.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCobradoCtaPropia.ForeColor = System.Drawing.Color.Navy
        Me.txtCobradoCtaPropia.Location = New System.Drawing.Point(332, 77)
        Me.txtCobradoCtaPropia.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCobradoCtaPropia.Name = "txtCobradoCtaPropia"
        Me.txtCobradoCtaPropia.Size = New System.Drawing.Size(137, 18)
        Me.txtCobradoCtaPropia.TabIndex = 50
        Me.txtCobradoCtaPropia.Text = "0.00"
        Me.txtCobradoCtaPropia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Location = New System.Drawing.Point(307, 6)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2, 81)
        Me.Panel1.TabIndex = 36
        '
        'txtVolumenTotal
        '
        Me.txtVolumenTotal.BackColor = System.Drawing.Color.Honeydew
        Me.txtVolumenTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenTotal.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenTotal.ForeColor = System.Drawing.Color.Navy
        Me.txtVolumenTotal.Location = New System.Drawing.Point(132, 18)
        Me.txtVolumenTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenTotal.Name = "txtVolumenTotal"
        Me.txtVolumenTotal.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenTotal.TabIndex = 49
        Me.txtVolumenTotal.Text = "0.00"
        Me.txtVolumenTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(45, 20)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 17)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "Volumen Vta"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(2, 37)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 17)
        Me.Label18.TabIndex = 47
        Me.Label18.Text = "Importe Venta s/Iva"
        '
        'txtImporteTotal
        '
        Me.txtImporteTotal.BackColor = System.Drawing.Color.Honeydew
        Me.txtImporteTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtImporteTotal.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.ForeColor = System.Drawing.Color.Navy
        Me.txtImporteTotal.Location = New System.Drawing.Point(132, 37)
        Me.txtImporteTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.txtImporteTotal.Name = "txtImporteTotal"
        Me.txtImporteTotal.Size = New System.Drawing.Size(137, 18)
        Me.txtImporteTotal.TabIndex = 46
        Me.txtImporteTotal.Text = "0.00"
        Me.txtImporteTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(106, -2)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 17)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "Totales"
        '
        'txtVolumenVtaCtaAsignada
        '
        Me.txtVolumenVtaCtaAsignada.BackColor = System.Drawing.Color.AntiqueWhite
        Me.txtVolumenVtaCtaAsignada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenVtaCtaAsignada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenVtaCtaAsignada.ForeColor = System.Drawing.Color.Navy
        Me.txtVolumenVtaCtaAsignada.Location = New System.Drawing.Point(684, 18)
        Me.txtVolumenVtaCtaAsignada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenVtaCtaAsignada.Name = "txtVolumenVtaCtaAsignada"
        Me.txtVolumenVtaCtaAsignada.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenVtaCtaAsignada.TabIndex = 44
        Me.txtVolumenVtaCtaAsignada.Text = "0.00"
        Me.txtVolumenVtaCtaAsignada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporteCtaAsignada
        '
        Me.txtImporteCtaAsignada.BackColor = System.Drawing.Color.AntiqueWhite
        Me.txtImporteCtaAsignada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtImporteCtaAsignada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteCtaAsignada.ForeColor = System.Drawing.Color.Navy
        Me.txtImporteCtaAsignada.Location = New System.Drawing.Point(684, 37)
        Me.txtImporteCtaAsignada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtImporteCtaAsignada.Name = "txtImporteCtaAsignada"
        Me.txtImporteCtaAsignada.Size = New System.Drawing.Size(137, 18)
        Me.txtImporteCtaAsignada.TabIndex = 43
        Me.txtImporteCtaAsignada.Text = "0.00"
        Me.txtImporteCtaAsignada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label9.Location = New System.Drawing.Point(688, 2)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(139, 17)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Cuentas Asignadas"
        '
        'txtVolumenVtaCtaCaptada
        '
        Me.txtVolumenVtaCtaCaptada.BackColor = System.Drawing.Color.Honeydew
        Me.txtVolumenVtaCtaCaptada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenVtaCtaCaptada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenVtaCtaCaptada.ForeColor = System.Drawing.Color.Navy
        Me.txtVolumenVtaCtaCaptada.Location = New System.Drawing.Point(501, 18)
        Me.txtVolumenVtaCtaCaptada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenVtaCtaCaptada.Name = "txtVolumenVtaCtaCaptada"
        Me.txtVolumenVtaCtaCaptada.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenVtaCtaCaptada.TabIndex = 41
        Me.txtVolumenVtaCtaCaptada.Text = "0.00"
        Me.txtVolumenVtaCtaCaptada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporteCtaCaptada
        '
        Me.txtImporteCtaCaptada.BackColor = System.Drawing.Color.Honeydew
        Me.txtImporteCtaCaptada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtImporteCtaCaptada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteCtaCaptada.ForeColor = System.Drawing.Color.Navy
        Me.txtImporteCtaCaptada.Location = New System.Drawing.Point(501, 37)
        Me.txtImporteCtaCaptada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtImporteCtaCaptada.Name = "txtImporteCtaCaptada"
        Me.txtImporteCtaCaptada.Size = New System.Drawing.Size(137, 18)
        Me.txtImporteCtaCaptada.TabIndex = 40
        Me.txtImporteCtaCaptada.Text = "0.00"
        Me.txtImporteCtaCaptada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(517, 1)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 17)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Cuentas Captadas"
        '
        'txtVolumenVtaCtaPropia
        '
        Me.txtVolumenVtaCtaPropia.BackColor = System.Drawing.Color.Azure
        Me.txtVolumenVtaCtaPropia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenVtaCtaPropia.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenVtaCtaPropia.ForeColor = System.Drawing.Color.Navy
        Me.txtVolumenVtaCtaPropia.Location = New System.Drawing.Point(332, 18)
        Me.txtVolumenVtaCtaPropia.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenVtaCtaPropia.Name = "txtVolumenVtaCtaPropia"
        Me.txtVolumenVtaCtaPropia.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenVtaCtaPropia.TabIndex = 38
        Me.txtVolumenVtaCtaPropia.Text = "0.00"
        Me.txtVolumenVtaCtaPropia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporteCtaPropia
        '
        Me.txtImporteCtaPropia.BackColor = System.Drawing.Color.Azure
        Me.txtImporteCtaPropia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtImporteCtaPropia.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteCtaPropia.ForeColor = System.Drawing.Color.Navy
        Me.txtImporteCtaPropia.Location = New System.Drawing.Point(332, 37)
        Me.txtImporteCtaPropia.Margin = New System.Windows.Forms.Padding(2)
        Me.txtImporteCtaPropia.Name = "txtImporteCtaPropia"
        Me.txtImporteCtaPropia.Size = New System.Drawing.Size(137, 18)
        Me.txtImporteCtaPropia.TabIndex = 37
        Me.txtImporteCtaPropia.Text = "0.00"
        Me.txtImporteCtaPropia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(347, 1)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 17)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Cuentas Propias"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Location = New System.Drawing.Point(658, 6)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 81)
        Me.Panel3.TabIndex = 34
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Location = New System.Drawing.Point(482, 6)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(2, 81)
        Me.Panel2.TabIndex = 35
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Location = New System.Drawing.Point(128, 84)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(150, 2)
        Me.Panel4.TabIndex = 17
        '
        'txtRetribucionTotal
        '
        Me.txtRetribucionTotal.BackColor = System.Drawing.Color.White
        Me.txtRetribucionTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRetribucionTotal.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRetribucionTotal.ForeColor = System.Drawing.Color.Navy
        Me.txtRetribucionTotal.Location = New System.Drawing.Point(134, 102)
        Me.txtRetribucionTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRetribucionTotal.Name = "txtRetribucionTotal"
        Me.txtRetribucionTotal.Size = New System.Drawing.Size(137, 18)
        Me.txtRetribucionTotal.TabIndex = 30
        Me.txtRetribucionTotal.Text = "0.00"
        Me.txtRetribucionTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(29, 102)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 17)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Retribución  $"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'frmComisiones_VentasAgente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1262, 557)
        Me.Controls.Add(Me.SSTab)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmComisiones_VentasAgente"
        Me.Text = "Retribucion Comercial por Ventas"
        CType(Me.dgDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.pnlDet.ResumeLayout(False)
        Me.tbpDet.ResumeLayout(False)
        Me.pnlHeaderDet.ResumeLayout(False)
        Me.TLP_MenuSuperiorDet.ResumeLayout(False)
        Me.pnlInfoDet.ResumeLayout(False)
        Me.pnlInfoDet.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pnlCabeceraGrid.ResumeLayout(False)
        CType(Me.GridHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.dgGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.TBP_Base.ResumeLayout(False)
        Me.TLP_MenuSuperior.ResumeLayout(False)
        Me.pnlGrafica_Gral.ResumeLayout(False)
        Me.pnlGrafica_Gral.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTotales_Gral.ResumeLayout(False)
        Me.pnlTotales_Gral.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
