<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEntradasAlmacen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEntradasAlmacen))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbSucursal = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboMesConsulta = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboEjercicioConsulta = New System.Windows.Forms.ComboBox()
        Me.BtnExporta_a_Excel = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CboDivisionConsulta = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboDeptoConsulta = New System.Windows.Forms.ComboBox()
        Me.CboFamiliaConsulta = New System.Windows.Forms.ComboBox()
        Me.gpPorRango = New System.Windows.Forms.GroupBox()
        Me.dpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.dpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.gpPorPeriodo = New System.Windows.Forms.GroupBox()
        Me.chFiltroPor = New System.Windows.Forms.CheckBox()
        Me.Col_Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Tipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Folio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Concepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_TipoReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Num_Referencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Entrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_COSTONETO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtSucursal = New System.Windows.Forms.TextBox()
        Me.txtDiv = New System.Windows.Forms.TextBox()
        Me.txtDep = New System.Windows.Forms.TextBox()
        Me.txtFam = New System.Windows.Forms.TextBox()
        Me.txtOpc = New System.Windows.Forms.TextBox()
        Me.TabPage1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab.SuspendLayout()
        Me.FrameConsultas.SuspendLayout()
        Me.gpPorRango.SuspendLayout()
        Me.gpPorPeriodo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 525
        Me.Label6.Text = "Sucursal :"
        '
        'CmbSucursal
        '
        Me.CmbSucursal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbSucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSucursal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSucursal.FormattingEnabled = True
        Me.CmbSucursal.Items.AddRange(New Object() {"TODAS"})
        Me.CmbSucursal.Location = New System.Drawing.Point(72, 11)
        Me.CmbSucursal.Name = "CmbSucursal"
        Me.CmbSucursal.Size = New System.Drawing.Size(170, 21)
        Me.CmbSucursal.TabIndex = 524
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Grid)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(876, 293)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Articulos Sin Movimientos desde la Ultima Salida"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Fecha, Me.Col_Tipo, Me.Col_Folio, Me.Col_Concepto, Me.Col_TipoReferencia, Me.Col_Num_Referencia, Me.Col_Articulo, Me.Col_Nombre, Me.Col_Entrada, Me.Col_COSTONETO, Me.Col_Total})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.GridColor = System.Drawing.Color.White
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(870, 287)
        Me.Grid.TabIndex = 528
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabPage1)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(884, 319)
        Me.SSTab.TabIndex = 4
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(612, -5)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(260, 10)
        Me.Barra.Step = 1
        Me.Barra.TabIndex = 3
        '
        'FrameConsultas
        '
        Me.FrameConsultas.BackColor = System.Drawing.Color.White
        Me.FrameConsultas.Controls.Add(Me.txtOpc)
        Me.FrameConsultas.Controls.Add(Me.txtFam)
        Me.FrameConsultas.Controls.Add(Me.txtDep)
        Me.FrameConsultas.Controls.Add(Me.txtDiv)
        Me.FrameConsultas.Controls.Add(Me.txtSucursal)
        Me.FrameConsultas.Controls.Add(Me.chFiltroPor)
        Me.FrameConsultas.Controls.Add(Me.gpPorPeriodo)
        Me.FrameConsultas.Controls.Add(Me.gpPorRango)
        Me.FrameConsultas.Controls.Add(Me.Label14)
        Me.FrameConsultas.Controls.Add(Me.CboDivisionConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label3)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.CboDeptoConsulta)
        Me.FrameConsultas.Controls.Add(Me.CboFamiliaConsulta)
        Me.FrameConsultas.Controls.Add(Me.lblMsg)
        Me.FrameConsultas.Controls.Add(Me.BtnExporta_a_Excel)
        Me.FrameConsultas.Controls.Add(Me.Label6)
        Me.FrameConsultas.Controls.Add(Me.CmbSucursal)
        Me.FrameConsultas.Controls.Add(Me.CmdSalir)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Controls.Add(Me.CmdRefrescar)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(0, 325)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(884, 113)
        Me.FrameConsultas.TabIndex = 5
        Me.FrameConsultas.TabStop = False
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblMsg.ForeColor = System.Drawing.Color.Maroon
        Me.lblMsg.Location = New System.Drawing.Point(391, -5)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(0, 19)
        Me.lblMsg.TabIndex = 531
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 530
        Me.Label2.Text = "Periodo :"
        '
        'CboMesConsulta
        '
        Me.CboMesConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboMesConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMesConsulta.FormattingEnabled = True
        Me.CboMesConsulta.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.CboMesConsulta.Location = New System.Drawing.Point(66, 41)
        Me.CboMesConsulta.Name = "CboMesConsulta"
        Me.CboMesConsulta.Size = New System.Drawing.Size(52, 21)
        Me.CboMesConsulta.TabIndex = 528
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 529
        Me.Label1.Text = "Ejercicio   :"
        '
        'CboEjercicioConsulta
        '
        Me.CboEjercicioConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboEjercicioConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEjercicioConsulta.FormattingEnabled = True
        Me.CboEjercicioConsulta.Location = New System.Drawing.Point(66, 18)
        Me.CboEjercicioConsulta.MaxLength = 4
        Me.CboEjercicioConsulta.Name = "CboEjercicioConsulta"
        Me.CboEjercicioConsulta.Size = New System.Drawing.Size(83, 21)
        Me.CboEjercicioConsulta.TabIndex = 527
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
        Me.BtnExporta_a_Excel.Location = New System.Drawing.Point(686, 21)
        Me.BtnExporta_a_Excel.Name = "BtnExporta_a_Excel"
        Me.BtnExporta_a_Excel.Size = New System.Drawing.Size(90, 46)
        Me.BtnExporta_a_Excel.TabIndex = 526
        Me.BtnExporta_a_Excel.Text = "&Exportar Excel"
        Me.BtnExporta_a_Excel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExporta_a_Excel.UseVisualStyleBackColor = False
        '
        'CmdSalir
        '
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalir.Location = New System.Drawing.Point(782, 21)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(90, 46)
        Me.CmdSalir.TabIndex = 314
        Me.CmdSalir.Text = "Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.BackColor = System.Drawing.Color.White
        Me.CmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRefrescar.Image = CType(resources.GetObject("CmdRefrescar.Image"), System.Drawing.Image)
        Me.CmdRefrescar.Location = New System.Drawing.Point(590, 21)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(90, 46)
        Me.CmdRefrescar.TabIndex = 17
        Me.CmdRefrescar.Text = "Refrescar"
        Me.CmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdRefrescar.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 537
        Me.Label14.Text = "Division :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CboDivisionConsulta
        '
        Me.CboDivisionConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboDivisionConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDivisionConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboDivisionConsulta.FormattingEnabled = True
        Me.CboDivisionConsulta.Location = New System.Drawing.Point(72, 35)
        Me.CboDivisionConsulta.Name = "CboDivisionConsulta"
        Me.CboDivisionConsulta.Size = New System.Drawing.Size(170, 21)
        Me.CboDivisionConsulta.TabIndex = 532
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 536
        Me.Label3.Text = "Familia :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(23, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 535
        Me.Label4.Text = "Depto :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CboDeptoConsulta
        '
        Me.CboDeptoConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboDeptoConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDeptoConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboDeptoConsulta.FormattingEnabled = True
        Me.CboDeptoConsulta.Location = New System.Drawing.Point(72, 60)
        Me.CboDeptoConsulta.Name = "CboDeptoConsulta"
        Me.CboDeptoConsulta.Size = New System.Drawing.Size(170, 21)
        Me.CboDeptoConsulta.TabIndex = 533
        '
        'CboFamiliaConsulta
        '
        Me.CboFamiliaConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboFamiliaConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFamiliaConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFamiliaConsulta.FormattingEnabled = True
        Me.CboFamiliaConsulta.Location = New System.Drawing.Point(72, 84)
        Me.CboFamiliaConsulta.Name = "CboFamiliaConsulta"
        Me.CboFamiliaConsulta.Size = New System.Drawing.Size(170, 21)
        Me.CboFamiliaConsulta.TabIndex = 534
        '
        'gpPorRango
        '
        Me.gpPorRango.Controls.Add(Me.Label7)
        Me.gpPorRango.Controls.Add(Me.Label5)
        Me.gpPorRango.Controls.Add(Me.dpFechaFin)
        Me.gpPorRango.Controls.Add(Me.dpFechaIni)
        Me.gpPorRango.Location = New System.Drawing.Point(342, 21)
        Me.gpPorRango.Name = "gpPorRango"
        Me.gpPorRango.Size = New System.Drawing.Size(159, 81)
        Me.gpPorRango.TabIndex = 538
        Me.gpPorRango.TabStop = False
        Me.gpPorRango.Text = "Por Rangos"
        Me.gpPorRango.Visible = False
        '
        'dpFechaFin
        '
        Me.dpFechaFin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechaFin.Location = New System.Drawing.Point(37, 51)
        Me.dpFechaFin.Name = "dpFechaFin"
        Me.dpFechaFin.Size = New System.Drawing.Size(100, 21)
        Me.dpFechaFin.TabIndex = 24
        '
        'dpFechaIni
        '
        Me.dpFechaIni.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechaIni.Location = New System.Drawing.Point(37, 18)
        Me.dpFechaIni.Name = "dpFechaIni"
        Me.dpFechaIni.Size = New System.Drawing.Size(100, 21)
        Me.dpFechaIni.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 530
        Me.Label5.Text = "De :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 531
        Me.Label7.Text = "A :"
        '
        'gpPorPeriodo
        '
        Me.gpPorPeriodo.Controls.Add(Me.CboMesConsulta)
        Me.gpPorPeriodo.Controls.Add(Me.CboEjercicioConsulta)
        Me.gpPorPeriodo.Controls.Add(Me.Label1)
        Me.gpPorPeriodo.Controls.Add(Me.Label2)
        Me.gpPorPeriodo.Location = New System.Drawing.Point(342, 21)
        Me.gpPorPeriodo.Name = "gpPorPeriodo"
        Me.gpPorPeriodo.Size = New System.Drawing.Size(159, 81)
        Me.gpPorPeriodo.TabIndex = 539
        Me.gpPorPeriodo.TabStop = False
        Me.gpPorPeriodo.Text = "Por Periodo"
        '
        'chFiltroPor
        '
        Me.chFiltroPor.AutoSize = True
        Me.chFiltroPor.Checked = True
        Me.chFiltroPor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chFiltroPor.Location = New System.Drawing.Point(337, 3)
        Me.chFiltroPor.Name = "chFiltroPor"
        Me.chFiltroPor.Size = New System.Drawing.Size(122, 17)
        Me.chFiltroPor.TabIndex = 540
        Me.chFiltroPor.Text = "    Periodo / Rangos"
        Me.chFiltroPor.UseVisualStyleBackColor = True
        '
        'Col_Fecha
        '
        Me.Col_Fecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Fecha.DataPropertyName = "FECHA"
        Me.Col_Fecha.HeaderText = "FECHA"
        Me.Col_Fecha.Name = "Col_Fecha"
        Me.Col_Fecha.Width = 67
        '
        'Col_Tipo
        '
        Me.Col_Tipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Tipo.DataPropertyName = "TIPO"
        Me.Col_Tipo.HeaderText = "TIPO"
        Me.Col_Tipo.Name = "Col_Tipo"
        Me.Col_Tipo.Width = 57
        '
        'Col_Folio
        '
        Me.Col_Folio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Folio.DataPropertyName = "FOLIO"
        Me.Col_Folio.HeaderText = "FOLIO"
        Me.Col_Folio.Name = "Col_Folio"
        Me.Col_Folio.Width = 63
        '
        'Col_Concepto
        '
        Me.Col_Concepto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Concepto.DataPropertyName = "CONCEPTO"
        Me.Col_Concepto.HeaderText = "CONCEPTO"
        Me.Col_Concepto.Name = "Col_Concepto"
        Me.Col_Concepto.Width = 91
        '
        'Col_TipoReferencia
        '
        Me.Col_TipoReferencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_TipoReferencia.DataPropertyName = "TIPO_REFERENCIA"
        Me.Col_TipoReferencia.HeaderText = "TIPO REFERENCIA"
        Me.Col_TipoReferencia.Name = "Col_TipoReferencia"
        Me.Col_TipoReferencia.Width = 117
        '
        'Col_Num_Referencia
        '
        Me.Col_Num_Referencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Num_Referencia.DataPropertyName = "NUM_REFERENCIA"
        Me.Col_Num_Referencia.HeaderText = "NUM REFERENCIA"
        Me.Col_Num_Referencia.Name = "Col_Num_Referencia"
        Me.Col_Num_Referencia.Width = 117
        '
        'Col_Articulo
        '
        Me.Col_Articulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Articulo.DataPropertyName = "ARTICULO"
        Me.Col_Articulo.HeaderText = "ARTICULO"
        Me.Col_Articulo.Name = "Col_Articulo"
        Me.Col_Articulo.Width = 86
        '
        'Col_Nombre
        '
        Me.Col_Nombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Nombre.DataPropertyName = "NOMBRE"
        Me.Col_Nombre.HeaderText = "NOMBRE"
        Me.Col_Nombre.Name = "Col_Nombre"
        Me.Col_Nombre.Width = 79
        '
        'Col_Entrada
        '
        Me.Col_Entrada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Entrada.DataPropertyName = "ENTRADA"
        Me.Col_Entrada.HeaderText = "ENTRADA"
        Me.Col_Entrada.Name = "Col_Entrada"
        Me.Col_Entrada.Width = 84
        '
        'Col_COSTONETO
        '
        Me.Col_COSTONETO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_COSTONETO.DataPropertyName = "COSTONETO"
        Me.Col_COSTONETO.HeaderText = "COSTO NETO"
        Me.Col_COSTONETO.Name = "Col_CostoNeto"
        Me.Col_COSTONETO.Width = 94
        '
        'Col_Total
        '
        Me.Col_Total.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Total.DataPropertyName = "TOTAL"
        Me.Col_Total.HeaderText = "TOTAL"
        Me.Col_Total.Name = "Col_Total"
        Me.Col_Total.Width = 67
        '
        'txtSucursal
        '
        Me.txtSucursal.Location = New System.Drawing.Point(248, 11)
        Me.txtSucursal.Name = "txtSucursal"
        Me.txtSucursal.Size = New System.Drawing.Size(48, 20)
        Me.txtSucursal.TabIndex = 541
        Me.txtSucursal.Visible = False
        '
        'txtDiv
        '
        Me.txtDiv.Location = New System.Drawing.Point(248, 35)
        Me.txtDiv.Name = "txtDiv"
        Me.txtDiv.Size = New System.Drawing.Size(48, 20)
        Me.txtDiv.TabIndex = 542
        Me.txtDiv.Visible = False
        '
        'txtDep
        '
        Me.txtDep.Location = New System.Drawing.Point(248, 59)
        Me.txtDep.Name = "txtDep"
        Me.txtDep.Size = New System.Drawing.Size(48, 20)
        Me.txtDep.TabIndex = 543
        Me.txtDep.Visible = False
        '
        'txtFam
        '
        Me.txtFam.Location = New System.Drawing.Point(248, 84)
        Me.txtFam.Name = "txtFam"
        Me.txtFam.Size = New System.Drawing.Size(48, 20)
        Me.txtFam.TabIndex = 544
        Me.txtFam.Visible = False
        '
        'txtOpc
        '
        Me.txtOpc.Location = New System.Drawing.Point(528, 87)
        Me.txtOpc.Name = "txtOpc"
        Me.txtOpc.Size = New System.Drawing.Size(48, 20)
        Me.txtOpc.TabIndex = 545
        Me.txtOpc.Text = "0"
        Me.txtOpc.Visible = False
        '
        'FrmEntradasAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 438)
        Me.Controls.Add(Me.SSTab)
        Me.Controls.Add(Me.FrameConsultas)
        Me.Name = "FrmEntradasAlmacen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmArticulosLentoMvto"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabPage1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab.ResumeLayout(False)
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.gpPorRango.ResumeLayout(False)
        Me.gpPorRango.PerformLayout()
        Me.gpPorPeriodo.ResumeLayout(False)
        Me.gpPorPeriodo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents BtnExporta_a_Excel As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents CmbSucursal As ComboBox
    Private WithEvents CmdSalir As Button
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents SSTab As TabControl
    Friend WithEvents Barra As ProgressBar
    Private WithEvents CmdRefrescar As Button
    Friend WithEvents FrameConsultas As GroupBox
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Friend WithEvents Grid As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents CboMesConsulta As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CboEjercicioConsulta As ComboBox
    Friend WithEvents lblMsg As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents CboDivisionConsulta As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents CboDeptoConsulta As ComboBox
    Friend WithEvents CboFamiliaConsulta As ComboBox
    Friend WithEvents chFiltroPor As CheckBox
    Friend WithEvents gpPorPeriodo As GroupBox
    Friend WithEvents gpPorRango As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents dpFechaFin As DateTimePicker
    Friend WithEvents dpFechaIni As DateTimePicker
    Friend WithEvents Col_Fecha As DataGridViewTextBoxColumn
    Friend WithEvents Col_Tipo As DataGridViewTextBoxColumn
    Friend WithEvents Col_Folio As DataGridViewTextBoxColumn
    Friend WithEvents Col_Concepto As DataGridViewTextBoxColumn
    Friend WithEvents Col_TipoReferencia As DataGridViewTextBoxColumn
    Friend WithEvents Col_Num_Referencia As DataGridViewTextBoxColumn
    Friend WithEvents Col_Articulo As DataGridViewTextBoxColumn
    Friend WithEvents Col_Nombre As DataGridViewTextBoxColumn
    Friend WithEvents Col_Entrada As DataGridViewTextBoxColumn
    Friend WithEvents Col_COSTONETO As DataGridViewTextBoxColumn
    Friend WithEvents Col_Total As DataGridViewTextBoxColumn
    Friend WithEvents txtFam As TextBox
    Friend WithEvents txtDep As TextBox
    Friend WithEvents txtDiv As TextBox
    Friend WithEvents txtSucursal As TextBox
    Friend WithEvents txtOpc As TextBox
End Class
