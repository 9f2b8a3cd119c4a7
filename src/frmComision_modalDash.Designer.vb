<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComision_modalDash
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
        Me.btnAgenda = New System.Windows.Forms.Button()
        Me.btnCensos = New System.Windows.Forms.Button()
        Me.btnControlInfo = New System.Windows.Forms.Button()
        Me.btnCotizaciones = New System.Windows.Forms.Button()
        Me.btnCobranza = New System.Windows.Forms.Button()
        Me.btnPrecios = New System.Windows.Forms.Button()
        Me.btnCapacitaciones = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnAgenda
        '
        Me.btnAgenda.Location = New System.Drawing.Point(12, 12)
        Me.btnAgenda.Name = "btnAgenda"
        Me.btnAgenda.Size = New System.Drawing.Size(200, 30)
        Me.btnAgenda.TabIndex = 0
        Me.btnAgenda.Tag = "1"
        Me.btnAgenda.Text = "Agenda"
        Me.btnAgenda.UseVisualStyleBackColor = True
        '
        'btnCensos
        '
        Me.btnCensos.Location = New System.Drawing.Point(12, 48)
        Me.btnCensos.Name = "btnCensos"
        Me.btnCensos.Size = New System.Drawing.Size(200, 30)
        Me.btnCensos.TabIndex = 1
        Me.btnCensos.Tag = "2"
        Me.btnCensos.Text = "Censos"
        Me.btnCensos.UseVisualStyleBackColor = True
        '
        'btnControlInfo
        '
        Me.btnControlInfo.Location = New System.Drawing.Point(12, 84)
        Me.btnControlInfo.Name = "btnControlInfo"
        Me.btnControlInfo.Size = New System.Drawing.Size(200, 30)
        Me.btnControlInfo.TabIndex = 2
        Me.btnControlInfo.Tag = "3"
        Me.btnControlInfo.Text = "Control Info."
        Me.btnControlInfo.UseVisualStyleBackColor = True
        '
        'btnCotizaciones
        '
        Me.btnCotizaciones.Location = New System.Drawing.Point(12, 120)
        Me.btnCotizaciones.Name = "btnCotizaciones"
        Me.btnCotizaciones.Size = New System.Drawing.Size(200, 30)
        Me.btnCotizaciones.TabIndex = 3
        Me.btnCotizaciones.Tag = "4"
        Me.btnCotizaciones.Text = "Cotizaciones"
        Me.btnCotizaciones.UseVisualStyleBackColor = True
        '
        'btnCobranza
        '
        Me.btnCobranza.Location = New System.Drawing.Point(12, 156)
        Me.btnCobranza.Name = "btnCobranza"
        Me.btnCobranza.Size = New System.Drawing.Size(200, 30)
        Me.btnCobranza.TabIndex = 4
        Me.btnCobranza.Tag = "5"
        Me.btnCobranza.Text = "Cobranza"
        Me.btnCobranza.UseVisualStyleBackColor = True
        '
        'btnPrecios
        '
        Me.btnPrecios.Location = New System.Drawing.Point(12, 192)
        Me.btnPrecios.Name = "btnPrecios"
        Me.btnPrecios.Size = New System.Drawing.Size(200, 30)
        Me.btnPrecios.TabIndex = 5
        Me.btnPrecios.Tag = "6"
        Me.btnPrecios.Text = "Precios"
        Me.btnPrecios.UseVisualStyleBackColor = True
        '
        'btnCapacitaciones
        '
        Me.btnCapacitaciones.Location = New System.Drawing.Point(12, 228)
        Me.btnCapacitaciones.Name = "btnCapacitaciones"
        Me.btnCapacitaciones.Size = New System.Drawing.Size(200, 30)
        Me.btnCapacitaciones.TabIndex = 6
        Me.btnCapacitaciones.Tag = "7"
        Me.btnCapacitaciones.Text = "Capacitaciones"
        Me.btnCapacitaciones.UseVisualStyleBackColor = True
        '
        'frmComision_modalDash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(224, 264)
        Me.Controls.Add(Me.btnCapacitaciones)
        Me.Controls.Add(Me.btnPrecios)
        Me.Controls.Add(Me.btnCobranza)
        Me.Controls.Add(Me.btnCotizaciones)
        Me.Controls.Add(Me.btnControlInfo)
        Me.Controls.Add(Me.btnCensos)
        Me.Controls.Add(Me.btnAgenda)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComision_modalDash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Indicadores"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnAgenda As Button
    Friend WithEvents btnCensos As Button
    Friend WithEvents btnControlInfo As Button
    Friend WithEvents btnCotizaciones As Button
    Friend WithEvents btnCobranza As Button
    Friend WithEvents btnPrecios As Button
    Friend WithEvents btnCapacitaciones As Button
End Class
