<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmComisiones_KpiDash
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComisiones_KpiDash))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgGral = New System.Windows.Forms.DataGridView()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.btn_Congelar = New System.Windows.Forms.Button()
        Me.DatagridData = New System.Windows.Forms.DataGridView()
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
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PromCumpli = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RetTotal = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtVolumenTotal = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtImporteSinIva = New System.Windows.Forms.Label()
        Me.txtImporteTotal = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtVolumenCtaAsignada = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtVolumenCtaCaptada = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtVolumenCtaPropia = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlCabeceraGrid = New System.Windows.Forms.Panel()
        Me.Id_Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Posicion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmplAgnda_Obj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmplAgnda_Real = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmplAgnda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CenObjt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CensosRlrs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmplCenso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObjetivoInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InfoReal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CumplInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtzObjt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtzRls = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmplCtz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CobranzaObjt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CobranzaReales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CumplimientoCobranza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrcObj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrcRls = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CumplPrc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CapsObj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CapsRels = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CumCaps = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumenTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImporteTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CumplT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Factor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComisionB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComisionBo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SueldoFijo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RetribucionTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SSTab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        CType(Me.DatagridData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBP_Base.SuspendLayout()
        Me.TLP_MenuSuperior.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabPage1)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1262, 557)
        Me.SSTab.TabIndex = 4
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
        Me.dgGral.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgGral.BackgroundColor = System.Drawing.Color.White
        Me.dgGral.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGral.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgGral.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGral.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id_Empleado, Me.Nombre, Me.Posicion, Me.CmplAgnda_Obj, Me.CmplAgnda_Real, Me.CmplAgnda, Me.CenObjt, Me.CensosRlrs, Me.CmplCenso, Me.ObjetivoInfo, Me.InfoReal, Me.CumplInfo, Me.CtzObjt, Me.CtzRls, Me.CmplCtz, Me.CobranzaObjt, Me.CobranzaReales, Me.CumplimientoCobranza, Me.PrcObj, Me.PrcRls, Me.CumplPrc, Me.CapsObj, Me.CapsRels, Me.CumCaps, Me.VolumenTotal, Me.ImporteTotal, Me.CumplT, Me.Factor, Me.ComisionB, Me.ComisionBo, Me.SueldoFijo, Me.RetribucionTotal})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgGral.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgGral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgGral.GridColor = System.Drawing.Color.White
        Me.dgGral.Location = New System.Drawing.Point(3, 139)
        Me.dgGral.MultiSelect = False
        Me.dgGral.Name = "dgGral"
        Me.dgGral.ReadOnly = True
        Me.dgGral.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGral.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgGral.RowHeadersVisible = False
        Me.dgGral.RowHeadersWidth = 51
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGral.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgGral.RowTemplate.DividerHeight = 1
        Me.dgGral.RowTemplate.Height = 32
        Me.dgGral.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgGral.Size = New System.Drawing.Size(1248, 257)
        Me.dgGral.TabIndex = 675
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Controls.Add(Me.btn_Congelar)
        Me.FrameConsultas.Controls.Add(Me.DatagridData)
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
        'btn_Congelar
        '
        Me.btn_Congelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_Congelar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_Congelar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btn_Congelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_Congelar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Congelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Congelar.Image = CType(resources.GetObject("btn_Congelar.Image"), System.Drawing.Image)
        Me.btn_Congelar.Location = New System.Drawing.Point(815, 78)
        Me.btn_Congelar.Name = "btn_Congelar"
        Me.btn_Congelar.Size = New System.Drawing.Size(288, 45)
        Me.btn_Congelar.TabIndex = 679
        Me.btn_Congelar.Text = "Congelar Retribuciones"
        Me.btn_Congelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Congelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Congelar.UseVisualStyleBackColor = False
        '
        'DatagridData
        '
        Me.DatagridData.AllowUserToAddRows = False
        Me.DatagridData.AllowUserToDeleteRows = False
        Me.DatagridData.BackgroundColor = System.Drawing.Color.White
        Me.DatagridData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DatagridData.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DatagridData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DatagridData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DatagridData.DefaultCellStyle = DataGridViewCellStyle6
        Me.DatagridData.EnableHeadersVisualStyles = False
        Me.DatagridData.GridColor = System.Drawing.Color.White
        Me.DatagridData.Location = New System.Drawing.Point(1163, 61)
        Me.DatagridData.Name = "DatagridData"
        Me.DatagridData.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DatagridData.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DatagridData.RowHeadersVisible = False
        Me.DatagridData.RowHeadersWidth = 51
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DatagridData.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DatagridData.RowTemplate.Height = 32
        Me.DatagridData.Size = New System.Drawing.Size(79, 65)
        Me.DatagridData.TabIndex = 678
        Me.DatagridData.Visible = False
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
        Me.TBP_Base.Size = New System.Drawing.Size(1248, 136)
        Me.TBP_Base.TabIndex = 1
        '
        'TLP_MenuSuperior
        '
        Me.TLP_MenuSuperior.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TLP_MenuSuperior.ColumnCount = 1
        Me.TBP_Base.SetColumnSpan(Me.TLP_MenuSuperior, 3)
        Me.TLP_MenuSuperior.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLP_MenuSuperior.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TLP_MenuSuperior.Controls.Add(Me.Panel5, 0, 0)
        Me.TLP_MenuSuperior.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLP_MenuSuperior.Location = New System.Drawing.Point(3, 3)
        Me.TLP_MenuSuperior.Name = "TLP_MenuSuperior"
        Me.TLP_MenuSuperior.RowCount = 1
        Me.TLP_MenuSuperior.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLP_MenuSuperior.Size = New System.Drawing.Size(1242, 115)
        Me.TLP_MenuSuperior.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.PromCumpli)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.RetTotal)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Panel4)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Controls.Add(Me.txtVolumenTotal)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.txtImporteSinIva)
        Me.Panel5.Controls.Add(Me.txtImporteTotal)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.txtVolumenCtaAsignada)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.txtVolumenCtaCaptada)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.txtVolumenCtaPropia)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(2, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1238, 111)
        Me.Panel5.TabIndex = 17
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gray
        Me.Panel7.Location = New System.Drawing.Point(1223, 8)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(2, 73)
        Me.Panel7.TabIndex = 54
        '
        'PromCumpli
        '
        Me.PromCumpli.BackColor = System.Drawing.Color.White
        Me.PromCumpli.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PromCumpli.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PromCumpli.ForeColor = System.Drawing.Color.Black
        Me.PromCumpli.Location = New System.Drawing.Point(1048, 24)
        Me.PromCumpli.Margin = New System.Windows.Forms.Padding(2)
        Me.PromCumpli.Name = "PromCumpli"
        Me.PromCumpli.Size = New System.Drawing.Size(137, 18)
        Me.PromCumpli.TabIndex = 55
        Me.PromCumpli.Text = "0.00"
        Me.PromCumpli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1028, 3)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 17)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Promedio Cumplimiento"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gray
        Me.Panel6.Location = New System.Drawing.Point(1002, 8)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(2, 73)
        Me.Panel6.TabIndex = 53
        '
        'RetTotal
        '
        Me.RetTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RetTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RetTotal.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetTotal.ForeColor = System.Drawing.Color.White
        Me.RetTotal.Location = New System.Drawing.Point(847, 23)
        Me.RetTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.RetTotal.Name = "RetTotal"
        Me.RetTotal.Size = New System.Drawing.Size(137, 18)
        Me.RetTotal.TabIndex = 52
        Me.RetTotal.Text = "0.00"
        Me.RetTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(855, 2)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 17)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Retribucion Total"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gray
        Me.Panel4.Location = New System.Drawing.Point(840, 8)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(2, 73)
        Me.Panel4.TabIndex = 50
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Location = New System.Drawing.Point(307, 8)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2, 73)
        Me.Panel1.TabIndex = 36
        '
        'txtVolumenTotal
        '
        Me.txtVolumenTotal.BackColor = System.Drawing.Color.Honeydew
        Me.txtVolumenTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVolumenTotal.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenTotal.ForeColor = System.Drawing.Color.Navy
        Me.txtVolumenTotal.Location = New System.Drawing.Point(132, 23)
        Me.txtVolumenTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenTotal.Name = "txtVolumenTotal"
        Me.txtVolumenTotal.Size = New System.Drawing.Size(137, 25)
        Me.txtVolumenTotal.TabIndex = 49
        Me.txtVolumenTotal.Text = "0.00"
        Me.txtVolumenTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(45, 24)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 17)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "Volumen LTS"
        '
        'txtImporteSinIva
        '
        Me.txtImporteSinIva.AutoSize = True
        Me.txtImporteSinIva.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtImporteSinIva.ForeColor = System.Drawing.Color.DimGray
        Me.txtImporteSinIva.Location = New System.Drawing.Point(38, 53)
        Me.txtImporteSinIva.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtImporteSinIva.Name = "txtImporteSinIva"
        Me.txtImporteSinIva.Size = New System.Drawing.Size(94, 17)
        Me.txtImporteSinIva.TabIndex = 47
        Me.txtImporteSinIva.Text = "Importe S/IVA"
        '
        'txtImporteTotal
        '
        Me.txtImporteTotal.BackColor = System.Drawing.Color.Honeydew
        Me.txtImporteTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtImporteTotal.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.ForeColor = System.Drawing.Color.Navy
        Me.txtImporteTotal.Location = New System.Drawing.Point(132, 51)
        Me.txtImporteTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.txtImporteTotal.Name = "txtImporteTotal"
        Me.txtImporteTotal.Size = New System.Drawing.Size(137, 25)
        Me.txtImporteTotal.TabIndex = 46
        Me.txtImporteTotal.Text = "0.00"
        Me.txtImporteTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(176, 2)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 17)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "Ventas"
        '
        'txtVolumenCtaAsignada
        '
        Me.txtVolumenCtaAsignada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtVolumenCtaAsignada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenCtaAsignada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenCtaAsignada.ForeColor = System.Drawing.Color.White
        Me.txtVolumenCtaAsignada.Location = New System.Drawing.Point(684, 23)
        Me.txtVolumenCtaAsignada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenCtaAsignada.Name = "txtVolumenCtaAsignada"
        Me.txtVolumenCtaAsignada.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenCtaAsignada.TabIndex = 44
        Me.txtVolumenCtaAsignada.Text = "0.00"
        Me.txtVolumenCtaAsignada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label9.Location = New System.Drawing.Point(688, 2)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 17)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Sueldo Base Total"
        '
        'txtVolumenCtaCaptada
        '
        Me.txtVolumenCtaCaptada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtVolumenCtaCaptada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenCtaCaptada.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenCtaCaptada.ForeColor = System.Drawing.Color.White
        Me.txtVolumenCtaCaptada.Location = New System.Drawing.Point(501, 23)
        Me.txtVolumenCtaCaptada.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenCtaCaptada.Name = "txtVolumenCtaCaptada"
        Me.txtVolumenCtaCaptada.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenCtaCaptada.TabIndex = 41
        Me.txtVolumenCtaCaptada.Text = "0.00"
        Me.txtVolumenCtaCaptada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(505, 2)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 17)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Comision + Boost"
        '
        'txtVolumenCtaPropia
        '
        Me.txtVolumenCtaPropia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtVolumenCtaPropia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVolumenCtaPropia.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumenCtaPropia.ForeColor = System.Drawing.Color.White
        Me.txtVolumenCtaPropia.Location = New System.Drawing.Point(332, 23)
        Me.txtVolumenCtaPropia.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVolumenCtaPropia.Name = "txtVolumenCtaPropia"
        Me.txtVolumenCtaPropia.Size = New System.Drawing.Size(137, 18)
        Me.txtVolumenCtaPropia.TabIndex = 38
        Me.txtVolumenCtaPropia.Text = "0.00"
        Me.txtVolumenCtaPropia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(326, 2)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(147, 17)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Comision Base Total"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Location = New System.Drawing.Point(658, 8)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 73)
        Me.Panel3.TabIndex = 34
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Location = New System.Drawing.Point(482, 8)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(2, 73)
        Me.Panel2.TabIndex = 35
        '
        'pnlCabeceraGrid
        '
        Me.pnlCabeceraGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCabeceraGrid.Location = New System.Drawing.Point(2, 123)
        Me.pnlCabeceraGrid.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlCabeceraGrid.Name = "pnlCabeceraGrid"
        Me.pnlCabeceraGrid.Size = New System.Drawing.Size(1244, 11)
        Me.pnlCabeceraGrid.TabIndex = 673
        '
        'Id_Empleado
        '
        Me.Id_Empleado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Id_Empleado.DataPropertyName = "Id_Empleado"
        Me.Id_Empleado.HeaderText = "Id_Empleado"
        Me.Id_Empleado.MinimumWidth = 6
        Me.Id_Empleado.Name = "Id_Empleado"
        Me.Id_Empleado.ReadOnly = True
        Me.Id_Empleado.Visible = False
        Me.Id_Empleado.Width = 87
        '
        'Nombre
        '
        Me.Nombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Nombre.DataPropertyName = "Nombre"
        Me.Nombre.HeaderText = "Nombre"
        Me.Nombre.MinimumWidth = 6
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ReadOnly = True
        Me.Nombre.Width = 76
        '
        'Posicion
        '
        Me.Posicion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Posicion.DataPropertyName = "Posicion"
        Me.Posicion.HeaderText = "Posición"
        Me.Posicion.MinimumWidth = 6
        Me.Posicion.Name = "Posicion"
        Me.Posicion.ReadOnly = True
        Me.Posicion.Width = 78
        '
        'CmplAgnda_Obj
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmplAgnda_Obj.DefaultCellStyle = DataGridViewCellStyle9
        Me.CmplAgnda_Obj.HeaderText = "Agenda Objetivo (H)"
        Me.CmplAgnda_Obj.MinimumWidth = 6
        Me.CmplAgnda_Obj.Name = "CmplAgnda_Obj"
        Me.CmplAgnda_Obj.ReadOnly = True
        Me.CmplAgnda_Obj.Width = 118
        '
        'CmplAgnda_Real
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmplAgnda_Real.DefaultCellStyle = DataGridViewCellStyle10
        Me.CmplAgnda_Real.HeaderText = "Agenda Real (H)"
        Me.CmplAgnda_Real.MinimumWidth = 6
        Me.CmplAgnda_Real.Name = "CmplAgnda_Real"
        Me.CmplAgnda_Real.ReadOnly = True
        Me.CmplAgnda_Real.Width = 97
        '
        'CmplAgnda
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmplAgnda.DefaultCellStyle = DataGridViewCellStyle11
        Me.CmplAgnda.HeaderText = "Cumplimiento Agenda (%)"
        Me.CmplAgnda.MinimumWidth = 6
        Me.CmplAgnda.Name = "CmplAgnda"
        Me.CmplAgnda.ReadOnly = True
        Me.CmplAgnda.Width = 145
        '
        'CenObjt
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CenObjt.DefaultCellStyle = DataGridViewCellStyle12
        Me.CenObjt.HeaderText = "Censos Objetivo (C)"
        Me.CenObjt.MinimumWidth = 6
        Me.CenObjt.Name = "CenObjt"
        Me.CenObjt.ReadOnly = True
        Me.CenObjt.Width = 115
        '
        'CensosRlrs
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CensosRlrs.DefaultCellStyle = DataGridViewCellStyle13
        Me.CensosRlrs.HeaderText = "Censos Reales (C)"
        Me.CensosRlrs.MinimumWidth = 6
        Me.CensosRlrs.Name = "CensosRlrs"
        Me.CensosRlrs.ReadOnly = True
        Me.CensosRlrs.Width = 106
        '
        'CmplCenso
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmplCenso.DefaultCellStyle = DataGridViewCellStyle14
        Me.CmplCenso.HeaderText = "Cumplimiento Censo (%)"
        Me.CmplCenso.MinimumWidth = 6
        Me.CmplCenso.Name = "CmplCenso"
        Me.CmplCenso.ReadOnly = True
        Me.CmplCenso.Width = 137
        '
        'ObjetivoInfo
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ObjetivoInfo.DefaultCellStyle = DataGridViewCellStyle15
        Me.ObjetivoInfo.HeaderText = "Control Info. Objetivo (Inf)"
        Me.ObjetivoInfo.Name = "ObjetivoInfo"
        Me.ObjetivoInfo.ReadOnly = True
        Me.ObjetivoInfo.Width = 142
        '
        'InfoReal
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.InfoReal.DefaultCellStyle = DataGridViewCellStyle16
        Me.InfoReal.HeaderText = "Control Info. Real (Inf)"
        Me.InfoReal.Name = "InfoReal"
        Me.InfoReal.ReadOnly = True
        Me.InfoReal.Width = 122
        '
        'CumplInfo
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CumplInfo.DefaultCellStyle = DataGridViewCellStyle17
        Me.CumplInfo.HeaderText = "Cumplimiento Control Info. (Inf)"
        Me.CumplInfo.Name = "CumplInfo"
        Me.CumplInfo.ReadOnly = True
        Me.CumplInfo.Width = 143
        '
        'CtzObjt
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CtzObjt.DefaultCellStyle = DataGridViewCellStyle18
        Me.CtzObjt.HeaderText = "Cotizaciones Objetivo (Lts)"
        Me.CtzObjt.MinimumWidth = 6
        Me.CtzObjt.Name = "CtzObjt"
        Me.CtzObjt.ReadOnly = True
        Me.CtzObjt.Width = 143
        '
        'CtzRls
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CtzRls.DefaultCellStyle = DataGridViewCellStyle19
        Me.CtzRls.HeaderText = "Cotizaciones Reales (Lts)"
        Me.CtzRls.MinimumWidth = 6
        Me.CtzRls.Name = "CtzRls"
        Me.CtzRls.ReadOnly = True
        Me.CtzRls.Width = 134
        '
        'CmplCtz
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CmplCtz.DefaultCellStyle = DataGridViewCellStyle20
        Me.CmplCtz.HeaderText = "Cumplimiento Cotizaciones (%)"
        Me.CmplCtz.MinimumWidth = 6
        Me.CmplCtz.Name = "CmplCtz"
        Me.CmplCtz.ReadOnly = True
        Me.CmplCtz.Width = 170
        '
        'CobranzaObjt
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CobranzaObjt.DefaultCellStyle = DataGridViewCellStyle21
        Me.CobranzaObjt.HeaderText = "Cobranza Objetivo (d.)"
        Me.CobranzaObjt.Name = "CobranzaObjt"
        Me.CobranzaObjt.ReadOnly = True
        Me.CobranzaObjt.Width = 127
        '
        'CobranzaReales
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CobranzaReales.DefaultCellStyle = DataGridViewCellStyle22
        Me.CobranzaReales.HeaderText = "Cobranza Reales (d.)"
        Me.CobranzaReales.Name = "CobranzaReales"
        Me.CobranzaReales.ReadOnly = True
        Me.CobranzaReales.Width = 118
        '
        'CumplimientoCobranza
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CumplimientoCobranza.DefaultCellStyle = DataGridViewCellStyle23
        Me.CumplimientoCobranza.HeaderText = "Cumplimiento Cobranza (%) "
        Me.CumplimientoCobranza.Name = "CumplimientoCobranza"
        Me.CumplimientoCobranza.ReadOnly = True
        Me.CumplimientoCobranza.Width = 154
        '
        'PrcObj
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrcObj.DefaultCellStyle = DataGridViewCellStyle24
        Me.PrcObj.HeaderText = "Precios Objetivos ($)"
        Me.PrcObj.MinimumWidth = 6
        Me.PrcObj.Name = "PrcObj"
        Me.PrcObj.ReadOnly = True
        Me.PrcObj.Width = 122
        '
        'PrcRls
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrcRls.DefaultCellStyle = DataGridViewCellStyle25
        Me.PrcRls.HeaderText = "Precios Reales ($)"
        Me.PrcRls.MinimumWidth = 6
        Me.PrcRls.Name = "PrcRls"
        Me.PrcRls.ReadOnly = True
        Me.PrcRls.Width = 107
        '
        'CumplPrc
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CumplPrc.DefaultCellStyle = DataGridViewCellStyle26
        Me.CumplPrc.HeaderText = "Cumplimiento Precios ($)"
        Me.CumplPrc.MinimumWidth = 6
        Me.CumplPrc.Name = "CumplPrc"
        Me.CumplPrc.ReadOnly = True
        Me.CumplPrc.Width = 143
        '
        'CapsObj
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.LavenderBlush
        Me.CapsObj.DefaultCellStyle = DataGridViewCellStyle27
        Me.CapsObj.HeaderText = "Capacitaciones Objetivo (C)"
        Me.CapsObj.Name = "CapsObj"
        Me.CapsObj.ReadOnly = True
        Me.CapsObj.Width = 156
        '
        'CapsRels
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.LavenderBlush
        Me.CapsRels.DefaultCellStyle = DataGridViewCellStyle28
        Me.CapsRels.HeaderText = "Capacitaciones Reales (C)"
        Me.CapsRels.Name = "CapsRels"
        Me.CapsRels.ReadOnly = True
        Me.CapsRels.Width = 147
        '
        'CumCaps
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.Pink
        Me.CumCaps.DefaultCellStyle = DataGridViewCellStyle29
        Me.CumCaps.HeaderText = "Cumplimiento Capacitaciones (%)"
        Me.CumCaps.Name = "CumCaps"
        Me.CumCaps.ReadOnly = True
        Me.CumCaps.Width = 183
        '
        'VolumenTotal
        '
        Me.VolumenTotal.HeaderText = "Volumen Total (Lts)"
        Me.VolumenTotal.MinimumWidth = 6
        Me.VolumenTotal.Name = "VolumenTotal"
        Me.VolumenTotal.ReadOnly = True
        Me.VolumenTotal.Width = 106
        '
        'ImporteTotal
        '
        Me.ImporteTotal.HeaderText = "Importe Total ($)"
        Me.ImporteTotal.MinimumWidth = 6
        Me.ImporteTotal.Name = "ImporteTotal"
        Me.ImporteTotal.ReadOnly = True
        Me.ImporteTotal.Width = 105
        '
        'CumplT
        '
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.White
        Me.CumplT.DefaultCellStyle = DataGridViewCellStyle30
        Me.CumplT.HeaderText = "Cumplimiento Total (%)"
        Me.CumplT.Name = "CumplT"
        Me.CumplT.ReadOnly = True
        Me.CumplT.Width = 133
        '
        'Factor
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.White
        Me.Factor.DefaultCellStyle = DataGridViewCellStyle31
        Me.Factor.HeaderText = "Factor (*)"
        Me.Factor.Name = "Factor"
        Me.Factor.ReadOnly = True
        Me.Factor.Width = 81
        '
        'ComisionB
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ComisionB.DefaultCellStyle = DataGridViewCellStyle32
        Me.ComisionB.HeaderText = "Comision Base ($)"
        Me.ComisionB.Name = "ComisionB"
        Me.ComisionB.ReadOnly = True
        Me.ComisionB.Width = 106
        '
        'ComisionBo
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ComisionBo.DefaultCellStyle = DataGridViewCellStyle33
        Me.ComisionBo.HeaderText = "Comision + Boost ($)"
        Me.ComisionBo.Name = "ComisionBo"
        Me.ComisionBo.ReadOnly = True
        Me.ComisionBo.Width = 122
        '
        'SueldoFijo
        '
        Me.SueldoFijo.HeaderText = "Sueldo Fijo ($)"
        Me.SueldoFijo.MinimumWidth = 6
        Me.SueldoFijo.Name = "SueldoFijo"
        Me.SueldoFijo.ReadOnly = True
        Me.SueldoFijo.Width = 88
        '
        'RetribucionTotal
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.Lime
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetribucionTotal.DefaultCellStyle = DataGridViewCellStyle34
        Me.RetribucionTotal.HeaderText = "Retribucion Total ($)"
        Me.RetribucionTotal.Name = "RetribucionTotal"
        Me.RetribucionTotal.ReadOnly = True
        Me.RetribucionTotal.Width = 121
        '
        'frmComisiones_KpiDash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1262, 557)
        Me.Controls.Add(Me.SSTab)
        Me.Name = "frmComisiones_KpiDash"
        Me.Text = "frmComisiones_KpiDash"
        Me.SSTab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.dgGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        CType(Me.DatagridData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBP_Base.ResumeLayout(False)
        Me.TLP_MenuSuperior.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SSTab As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents dgGral As DataGridView
    Friend WithEvents FrameConsultas As GroupBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents cmb_Perido_Obj As ComboBox
    Friend WithEvents cmb_Ejercicio_Obj As ComboBox
    Friend WithEvents chkEmpleados As CheckBox
    Friend WithEvents lbEmpleados As ListBox
    Friend WithEvents ChkRegiones As CheckBox
    Friend WithEvents ChkZonas As CheckBox
    Friend WithEvents lbRegion As ListBox
    Friend WithEvents lbZonas As ListBox
    Private WithEvents BtnExporta_a_Excel As Button
    Private WithEvents cmdRefrescar As Button
    Friend WithEvents TBP_Base As TableLayoutPanel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txtVolumenTotal As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtImporteSinIva As Label
    Friend WithEvents txtImporteTotal As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtVolumenCtaAsignada As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtVolumenCtaCaptada As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtVolumenCtaPropia As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents pnlCabeceraGrid As Panel
    Friend WithEvents DatagridData As DataGridView
    Friend WithEvents TLP_MenuSuperior As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents PromCumpli As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents RetTotal As TextBox
    Private WithEvents btn_Congelar As Button
    Friend WithEvents Id_Empleado As DataGridViewTextBoxColumn
    Friend WithEvents Nombre As DataGridViewTextBoxColumn
    Friend WithEvents Posicion As DataGridViewTextBoxColumn
    Friend WithEvents CmplAgnda_Obj As DataGridViewTextBoxColumn
    Friend WithEvents CmplAgnda_Real As DataGridViewTextBoxColumn
    Friend WithEvents CmplAgnda As DataGridViewTextBoxColumn
    Friend WithEvents CenObjt As DataGridViewTextBoxColumn
    Friend WithEvents CensosRlrs As DataGridViewTextBoxColumn
    Friend WithEvents CmplCenso As DataGridViewTextBoxColumn
    Friend WithEvents ObjetivoInfo As DataGridViewTextBoxColumn
    Friend WithEvents InfoReal As DataGridViewTextBoxColumn
    Friend WithEvents CumplInfo As DataGridViewTextBoxColumn
    Friend WithEvents CtzObjt As DataGridViewTextBoxColumn
    Friend WithEvents CtzRls As DataGridViewTextBoxColumn
    Friend WithEvents CmplCtz As DataGridViewTextBoxColumn
    Friend WithEvents CobranzaObjt As DataGridViewTextBoxColumn
    Friend WithEvents CobranzaReales As DataGridViewTextBoxColumn
    Friend WithEvents CumplimientoCobranza As DataGridViewTextBoxColumn
    Friend WithEvents PrcObj As DataGridViewTextBoxColumn
    Friend WithEvents PrcRls As DataGridViewTextBoxColumn
    Friend WithEvents CumplPrc As DataGridViewTextBoxColumn
    Friend WithEvents CapsObj As DataGridViewTextBoxColumn
    Friend WithEvents CapsRels As DataGridViewTextBoxColumn
    Friend WithEvents CumCaps As DataGridViewTextBoxColumn
    Friend WithEvents VolumenTotal As DataGridViewTextBoxColumn
    Friend WithEvents ImporteTotal As DataGridViewTextBoxColumn
    Friend WithEvents CumplT As DataGridViewTextBoxColumn
    Friend WithEvents Factor As DataGridViewTextBoxColumn
    Friend WithEvents ComisionB As DataGridViewTextBoxColumn
    Friend WithEvents ComisionBo As DataGridViewTextBoxColumn
    Friend WithEvents SueldoFijo As DataGridViewTextBoxColumn
    Friend WithEvents RetribucionTotal As DataGridViewTextBoxColumn
End Class
