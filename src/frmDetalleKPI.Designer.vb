<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetalleKPI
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
        Me.dgv_detalle = New System.Windows.Forms.DataGridView()
        Me.BtnExporta_a_Excel = New System.Windows.Forms.Button()
        CType(Me.dgv_detalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_detalle
        '
        Me.dgv_detalle.AllowUserToAddRows = False
        Me.dgv_detalle.AllowUserToDeleteRows = False
        Me.dgv_detalle.AllowUserToResizeColumns = False
        Me.dgv_detalle.AllowUserToResizeRows = False
        Me.dgv_detalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgv_detalle.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_detalle.BackgroundColor = System.Drawing.Color.White
        Me.dgv_detalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_detalle.GridColor = System.Drawing.Color.White
        Me.dgv_detalle.Location = New System.Drawing.Point(12, 12)
        Me.dgv_detalle.MultiSelect = False
        Me.dgv_detalle.Name = "dgv_detalle"
        Me.dgv_detalle.ReadOnly = True
        Me.dgv_detalle.RowHeadersVisible = False
        Me.dgv_detalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_detalle.Size = New System.Drawing.Size(938, 307)
        Me.dgv_detalle.TabIndex = 4
        '
        'BtnExporta_a_Excel
        '
        Me.BtnExporta_a_Excel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExporta_a_Excel.BackColor = System.Drawing.Color.Honeydew
        Me.BtnExporta_a_Excel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnExporta_a_Excel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnExporta_a_Excel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExporta_a_Excel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExporta_a_Excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExporta_a_Excel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExporta_a_Excel.Location = New System.Drawing.Point(850, 325)
        Me.BtnExporta_a_Excel.Name = "BtnExporta_a_Excel"
        Me.BtnExporta_a_Excel.Size = New System.Drawing.Size(100, 36)
        Me.BtnExporta_a_Excel.TabIndex = 451
        Me.BtnExporta_a_Excel.Text = "Exportar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Informacion"
        Me.BtnExporta_a_Excel.UseVisualStyleBackColor = False
        '
        'frmDetalleKPI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(962, 365)
        Me.Controls.Add(Me.BtnExporta_a_Excel)
        Me.Controls.Add(Me.dgv_detalle)
        Me.Name = "frmDetalleKPI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalle"
        CType(Me.dgv_detalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgv_detalle As System.Windows.Forms.DataGridView
    Private WithEvents BtnExporta_a_Excel As Button
End Class
