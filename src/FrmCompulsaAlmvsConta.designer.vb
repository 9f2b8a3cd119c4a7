<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompulsaAlmvsConta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCompulsaAlmvsConta))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbSucursal = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Col_Division = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Depto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Familia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSaldoIniAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotalEntradas = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColTotalSalidas = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColSaldoFinAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSaldoIniConta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDebe = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColHaber = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColSaldoFinConta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDiferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.TabPage1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab.SuspendLayout()
        Me.FrameConsultas.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(-5, 43)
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
        Me.CmbSucursal.Location = New System.Drawing.Point(79, 38)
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
        Me.TabPage1.Size = New System.Drawing.Size(876, 331)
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
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Division, Me.Col_Depto, Me.Col_Familia, Me.ColDescripcion, Me.ColSaldoIniAlmacen, Me.ColTotalEntradas, Me.ColTotalSalidas, Me.ColSaldoFinAlmacen, Me.ColSaldoIniConta, Me.ColDebe, Me.ColHaber, Me.ColSaldoFinConta, Me.ColDiferencia})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.GridColor = System.Drawing.Color.White
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(870, 325)
        Me.Grid.TabIndex = 528
        '
        'Col_Division
        '
        Me.Col_Division.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Division.DataPropertyName = "DIVISION"
        Me.Col_Division.HeaderText = "DIVISION"
        Me.Col_Division.Name = "Col_Division"
        Me.Col_Division.Width = 79
        '
        'Col_Depto
        '
        Me.Col_Depto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Depto.DataPropertyName = "DEPTO"
        Me.Col_Depto.HeaderText = "DEPTO"
        Me.Col_Depto.Name = "Col_Depto"
        Me.Col_Depto.Width = 69
        '
        'Col_Familia
        '
        Me.Col_Familia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Familia.DataPropertyName = "FAMILIA"
        Me.Col_Familia.HeaderText = "FAMILIA"
        Me.Col_Familia.Name = "Col_Familia"
        Me.Col_Familia.Width = 73
        '
        'ColDescripcion
        '
        Me.ColDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDescripcion.DataPropertyName = "DESCRIPCION"
        Me.ColDescripcion.HeaderText = "DESCRIPCION"
        Me.ColDescripcion.Name = "ColDescripcion"
        Me.ColDescripcion.Width = 105
        '
        'ColSaldoIniAlmacen
        '
        Me.ColSaldoIniAlmacen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSaldoIniAlmacen.DataPropertyName = "SALDO_INI_ALMACEN"
        Me.ColSaldoIniAlmacen.HeaderText = "SAL INI ALMACEN"
        Me.ColSaldoIniAlmacen.Name = "ColSaldoIniAlmacen"
        Me.ColSaldoIniAlmacen.Width = 113
        '
        'ColTotalEntradas
        '
        Me.ColTotalEntradas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTotalEntradas.DataPropertyName = "TOTAL_ENTRADAS"
        Me.ColTotalEntradas.HeaderText = "TOTAL ENTRADAS"
        Me.ColTotalEntradas.Name = "ColTotalEntradas"
        Me.ColTotalEntradas.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColTotalEntradas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColTotalEntradas.Width = 118
        '
        'ColTotalSalidas
        '
        Me.ColTotalSalidas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTotalSalidas.DataPropertyName = "TOTAL_SALIDAS"
        Me.ColTotalSalidas.HeaderText = "TOTAL SALIDAS"
        Me.ColTotalSalidas.Name = "ColTotalSalidas"
        Me.ColTotalSalidas.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColTotalSalidas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColTotalSalidas.Width = 105
        '
        'ColSaldoFinAlmacen
        '
        Me.ColSaldoFinAlmacen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSaldoFinAlmacen.DataPropertyName = "SALDO_FIN_ALMACEN"
        Me.ColSaldoFinAlmacen.HeaderText = "SAL FIN ALMACEN"
        Me.ColSaldoFinAlmacen.Name = "ColSaldoFinAlmacen"
        Me.ColSaldoFinAlmacen.Width = 115
        '
        'ColSaldoIniConta
        '
        Me.ColSaldoIniConta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSaldoIniConta.DataPropertyName = "SALDO_INI_CONTA"
        Me.ColSaldoIniConta.HeaderText = "SAL INI CONTA"
        Me.ColSaldoIniConta.Name = "ColSaldoIniConta"
        '
        'ColDebe
        '
        Me.ColDebe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDebe.DataPropertyName = "DEBE"
        Me.ColDebe.HeaderText = "DEBE"
        Me.ColDebe.Name = "ColDebe"
        Me.ColDebe.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDebe.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColDebe.Width = 61
        '
        'ColHaber
        '
        Me.ColHaber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHaber.DataPropertyName = "HABER"
        Me.ColHaber.HeaderText = "HABER"
        Me.ColHaber.Name = "ColHaber"
        Me.ColHaber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColHaber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColHaber.Width = 69
        '
        'ColSaldoFinConta
        '
        Me.ColSaldoFinConta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSaldoFinConta.DataPropertyName = "SALDO_FIN_CONTA"
        Me.ColSaldoFinConta.HeaderText = "SALDO FIN CONTA"
        Me.ColSaldoFinConta.Name = "ColSaldoFinConta"
        Me.ColSaldoFinConta.Width = 117
        '
        'ColDiferencia
        '
        Me.ColDiferencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDiferencia.DataPropertyName = "DIFERENCIA"
        Me.ColDiferencia.HeaderText = "DIFERENCIA"
        Me.ColDiferencia.Name = "ColDiferencia"
        Me.ColDiferencia.Width = 96
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabPage1)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(884, 357)
        Me.SSTab.TabIndex = 4
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(4, 2)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(260, 10)
        Me.Barra.Step = 1
        Me.Barra.TabIndex = 3
        '
        'FrameConsultas
        '
        Me.FrameConsultas.BackColor = System.Drawing.Color.White
        Me.FrameConsultas.Controls.Add(Me.lblMsg)
        Me.FrameConsultas.Controls.Add(Me.Label2)
        Me.FrameConsultas.Controls.Add(Me.CboMesConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label1)
        Me.FrameConsultas.Controls.Add(Me.CboEjercicioConsulta)
        Me.FrameConsultas.Controls.Add(Me.BtnExporta_a_Excel)
        Me.FrameConsultas.Controls.Add(Me.Label6)
        Me.FrameConsultas.Controls.Add(Me.CmbSucursal)
        Me.FrameConsultas.Controls.Add(Me.CmdSalir)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Controls.Add(Me.CmdRefrescar)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(0, 361)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(884, 77)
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
        Me.Label2.Location = New System.Drawing.Point(352, 20)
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
        Me.CboMesConsulta.Location = New System.Drawing.Point(355, 38)
        Me.CboMesConsulta.Name = "CboMesConsulta"
        Me.CboMesConsulta.Size = New System.Drawing.Size(52, 21)
        Me.CboMesConsulta.TabIndex = 528
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(277, 21)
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
        Me.CboEjercicioConsulta.Location = New System.Drawing.Point(266, 40)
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
        'FrmCompulsaAlmvsConta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 438)
        Me.Controls.Add(Me.SSTab)
        Me.Controls.Add(Me.FrameConsultas)
        Me.Name = "FrmCompulsaAlmvsConta"
        Me.Text = "COMPULSA SALDOS ALMACEN VS CONTABILIDAD"
        Me.TabPage1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab.ResumeLayout(False)
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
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
    Friend WithEvents Col_Division As DataGridViewTextBoxColumn
    Friend WithEvents Col_Depto As DataGridViewTextBoxColumn
    Friend WithEvents Col_Familia As DataGridViewTextBoxColumn
    Friend WithEvents ColDescripcion As DataGridViewTextBoxColumn
    Friend WithEvents ColSaldoIniAlmacen As DataGridViewTextBoxColumn
    Friend WithEvents ColTotalEntradas As DataGridViewButtonColumn
    Friend WithEvents ColTotalSalidas As DataGridViewButtonColumn
    Friend WithEvents ColSaldoFinAlmacen As DataGridViewTextBoxColumn
    Friend WithEvents ColSaldoIniConta As DataGridViewTextBoxColumn
    Friend WithEvents ColDebe As DataGridViewButtonColumn
    Friend WithEvents ColHaber As DataGridViewButtonColumn
    Friend WithEvents ColSaldoFinConta As DataGridViewTextBoxColumn
    Friend WithEvents ColDiferencia As DataGridViewTextBoxColumn
End Class
