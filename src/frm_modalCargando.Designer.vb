<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_modalCargando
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
        Me.cpbCargando = New CircularProgressBar()
        Me.lblCargando = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cpbCargando
        '
        Me.cpbCargando.ForeColor = System.Drawing.Color.SteelBlue
        Me.cpbCargando.Location = New System.Drawing.Point(45, 12)
        Me.cpbCargando.Name = "cpbCargando"
        Me.cpbCargando.Size = New System.Drawing.Size(90, 90)
        Me.cpbCargando.TabIndex = 0
        Me.cpbCargando.Value = 75
        '
        'lblCargando
        '
        Me.lblCargando.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargando.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblCargando.Location = New System.Drawing.Point(12, 110)
        Me.lblCargando.Name = "lblCargando"
        Me.lblCargando.Size = New System.Drawing.Size(156, 23)
        Me.lblCargando.TabIndex = 1
        Me.lblCargando.Text = "Cargando..."
        Me.lblCargando.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_modalCargando
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(180, 145)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCargando)
        Me.Controls.Add(Me.cpbCargando)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_modalCargando"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cpbCargando As CircularProgressBar
    Friend WithEvents lblCargando As System.Windows.Forms.Label
End Class
