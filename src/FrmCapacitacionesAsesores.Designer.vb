<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCapacitacionesAsesores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCapacitacionesAsesores))
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.btnCapacitaciones = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmb_Perido_Obj = New System.Windows.Forms.ComboBox()
        Me.cmb_Ejercicio_Obj = New System.Windows.Forms.ComboBox()
        Me.ChkRegiones = New System.Windows.Forms.CheckBox()
        Me.ChkZonas = New System.Windows.Forms.CheckBox()
        Me.lbRegion = New System.Windows.Forms.ListBox()
        Me.lbZonas = New System.Windows.Forms.ListBox()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgv_asesores = New System.Windows.Forms.DataGridView()
        Me.pnlConfigCapacitaciones = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAplicar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dgvCapacitaciones = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Capacitacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tomada = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Pendiente = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FrameConsultas.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgv_asesores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConfigCapacitaciones.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvCapacitaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrameConsultas
        '
        Me.FrameConsultas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FrameConsultas.Controls.Add(Me.btnCapacitaciones)
        Me.FrameConsultas.Controls.Add(Me.Label12)
        Me.FrameConsultas.Controls.Add(Me.Label16)
        Me.FrameConsultas.Controls.Add(Me.cmb_Perido_Obj)
        Me.FrameConsultas.Controls.Add(Me.cmb_Ejercicio_Obj)
        Me.FrameConsultas.Controls.Add(Me.ChkRegiones)
        Me.FrameConsultas.Controls.Add(Me.ChkZonas)
        Me.FrameConsultas.Controls.Add(Me.lbRegion)
        Me.FrameConsultas.Controls.Add(Me.lbZonas)
        Me.FrameConsultas.Controls.Add(Me.cmdRefrescar)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(0, 603)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameConsultas.Size = New System.Drawing.Size(1266, 132)
        Me.FrameConsultas.TabIndex = 4
        Me.FrameConsultas.TabStop = False
        '
        'btnCapacitaciones
        '
        Me.btnCapacitaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCapacitaciones.BackColor = System.Drawing.Color.White
        Me.btnCapacitaciones.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnCapacitaciones.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCapacitaciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCapacitaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCapacitaciones.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCapacitaciones.Location = New System.Drawing.Point(933, 81)
        Me.btnCapacitaciones.Name = "btnCapacitaciones"
        Me.btnCapacitaciones.Size = New System.Drawing.Size(229, 45)
        Me.btnCapacitaciones.TabIndex = 678
        Me.btnCapacitaciones.Text = "Listado Capacitaciones"
        Me.btnCapacitaciones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCapacitaciones.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(229, 110)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 13)
        Me.Label12.TabIndex = 677
        Me.Label12.Text = "Mes"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(209, 83)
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
        Me.cmb_Perido_Obj.Location = New System.Drawing.Point(258, 107)
        Me.cmb_Perido_Obj.Name = "cmb_Perido_Obj"
        Me.cmb_Perido_Obj.Size = New System.Drawing.Size(86, 21)
        Me.cmb_Perido_Obj.TabIndex = 675
        '
        'cmb_Ejercicio_Obj
        '
        Me.cmb_Ejercicio_Obj.BackColor = System.Drawing.Color.White
        Me.cmb_Ejercicio_Obj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Ejercicio_Obj.FormattingEnabled = True
        Me.cmb_Ejercicio_Obj.Location = New System.Drawing.Point(258, 81)
        Me.cmb_Ejercicio_Obj.MaxLength = 4
        Me.cmb_Ejercicio_Obj.Name = "cmb_Ejercicio_Obj"
        Me.cmb_Ejercicio_Obj.Size = New System.Drawing.Size(76, 21)
        Me.cmb_Ejercicio_Obj.TabIndex = 674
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
        'cmdRefrescar
        '
        Me.cmdRefrescar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefrescar.BackColor = System.Drawing.Color.White
        Me.cmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefrescar.Image = CType(resources.GetObject("cmdRefrescar.Image"), System.Drawing.Image)
        Me.cmdRefrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRefrescar.Location = New System.Drawing.Point(1168, 81)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(86, 45)
        Me.cmdRefrescar.TabIndex = 9
        Me.cmdRefrescar.Text = "&Refrescar"
        Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefrescar.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgv_asesores)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlConfigCapacitaciones)
        Me.SplitContainer1.Size = New System.Drawing.Size(1266, 603)
        Me.SplitContainer1.SplitterDistance = 422
        Me.SplitContainer1.TabIndex = 5
        '
        'dgv_asesores
        '
        Me.dgv_asesores.AllowUserToAddRows = False
        Me.dgv_asesores.AllowUserToDeleteRows = False
        Me.dgv_asesores.AllowUserToResizeColumns = False
        Me.dgv_asesores.AllowUserToResizeRows = False
        Me.dgv_asesores.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_asesores.BackgroundColor = System.Drawing.Color.White
        Me.dgv_asesores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_asesores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_asesores.GridColor = System.Drawing.Color.White
        Me.dgv_asesores.Location = New System.Drawing.Point(0, 0)
        Me.dgv_asesores.MultiSelect = False
        Me.dgv_asesores.Name = "dgv_asesores"
        Me.dgv_asesores.ReadOnly = True
        Me.dgv_asesores.RowHeadersVisible = False
        Me.dgv_asesores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_asesores.Size = New System.Drawing.Size(422, 603)
        Me.dgv_asesores.TabIndex = 5
        '
        'pnlConfigCapacitaciones
        '
        Me.pnlConfigCapacitaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlConfigCapacitaciones.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlConfigCapacitaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfigCapacitaciones.Location = New System.Drawing.Point(0, 0)
        Me.pnlConfigCapacitaciones.Name = "pnlConfigCapacitaciones"
        Me.pnlConfigCapacitaciones.Size = New System.Drawing.Size(840, 603)
        Me.pnlConfigCapacitaciones.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(838, 601)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnAplicar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 554)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(832, 44)
        Me.Panel1.TabIndex = 0
        '
        'btnAplicar
        '
        Me.btnAplicar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.btnAplicar.BackColor = System.Drawing.Color.White
        Me.btnAplicar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnAplicar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAplicar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAplicar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAplicar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAplicar.Location = New System.Drawing.Point(300, 9)
        Me.btnAplicar.Name = "btnAplicar"
        Me.btnAplicar.Size = New System.Drawing.Size(229, 26)
        Me.btnAplicar.TabIndex = 679
        Me.btnAplicar.Text = "Aplicar Cambios"
        Me.btnAplicar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAplicar.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dgvCapacitaciones)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(832, 545)
        Me.Panel2.TabIndex = 1
        '
        'dgvCapacitaciones
        '
        Me.dgvCapacitaciones.AllowUserToAddRows = False
        Me.dgvCapacitaciones.AllowUserToDeleteRows = False
        Me.dgvCapacitaciones.AllowUserToResizeColumns = False
        Me.dgvCapacitaciones.AllowUserToResizeRows = False
        Me.dgvCapacitaciones.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvCapacitaciones.BackgroundColor = System.Drawing.Color.White
        Me.dgvCapacitaciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCapacitaciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Capacitacion, Me.Tomada, Me.Pendiente})
        Me.dgvCapacitaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCapacitaciones.GridColor = System.Drawing.Color.White
        Me.dgvCapacitaciones.Location = New System.Drawing.Point(0, 0)
        Me.dgvCapacitaciones.MultiSelect = False
        Me.dgvCapacitaciones.Name = "dgvCapacitaciones"
        Me.dgvCapacitaciones.RowHeadersVisible = False
        Me.dgvCapacitaciones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCapacitaciones.Size = New System.Drawing.Size(832, 545)
        Me.dgvCapacitaciones.TabIndex = 6
        '
        'Id
        '
        Me.Id.DataPropertyName = "Id"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Width = 41
        '
        'Capacitacion
        '
        Me.Capacitacion.DataPropertyName = "Capacitacion"
        Me.Capacitacion.HeaderText = "Capacitacion"
        Me.Capacitacion.Name = "Capacitacion"
        Me.Capacitacion.ReadOnly = True
        Me.Capacitacion.Width = 94
        '
        'Tomada
        '
        Me.Tomada.DataPropertyName = "Tomada"
        Me.Tomada.FalseValue = "0"
        Me.Tomada.HeaderText = "Tomada"
        Me.Tomada.IndeterminateValue = "3"
        Me.Tomada.Name = "Tomada"
        Me.Tomada.TrueValue = "1"
        Me.Tomada.Width = 52
        '
        'Pendiente
        '
        Me.Pendiente.DataPropertyName = "Pendiente"
        Me.Pendiente.FalseValue = "0"
        Me.Pendiente.HeaderText = "Pendiente"
        Me.Pendiente.IndeterminateValue = "3"
        Me.Pendiente.Name = "Pendiente"
        Me.Pendiente.TrueValue = "1"
        Me.Pendiente.Width = 61
        '
        'FrmCapacitacionesAsesores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1266, 735)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.FrameConsultas)
        Me.Name = "FrmCapacitacionesAsesores"
        Me.Text = "FrmCapacitacionesAsesores"
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgv_asesores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConfigCapacitaciones.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgvCapacitaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FrameConsultas As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmb_Perido_Obj As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Ejercicio_Obj As System.Windows.Forms.ComboBox
    Friend WithEvents ChkRegiones As System.Windows.Forms.CheckBox
    Friend WithEvents ChkZonas As System.Windows.Forms.CheckBox
    Friend WithEvents lbRegion As System.Windows.Forms.ListBox
    Friend WithEvents lbZonas As System.Windows.Forms.ListBox
    Private WithEvents cmdRefrescar As Button
    Private WithEvents btnCapacitaciones As Button
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents dgv_asesores As DataGridView
    Friend WithEvents pnlConfigCapacitaciones As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Private WithEvents btnAplicar As Button
    Friend WithEvents dgvCapacitaciones As DataGridView
    Friend WithEvents Id As DataGridViewTextBoxColumn
    Friend WithEvents Capacitacion As DataGridViewTextBoxColumn
    Friend WithEvents Tomada As DataGridViewCheckBoxColumn
    Friend WithEvents Pendiente As DataGridViewCheckBoxColumn
End Class
