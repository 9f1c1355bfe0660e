<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResultado
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabConsultas = New System.Windows.Forms.TabControl()
        Me.SuspendLayout()
        '
        'tabConsultas
        '
        Me.tabConsultas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabConsultas.Location = New System.Drawing.Point(0, 0)
        Me.tabConsultas.Name = "tabConsultas"
        Me.tabConsultas.SelectedIndex = 0
        Me.tabConsultas.Size = New System.Drawing.Size(584, 361)
        Me.tabConsultas.TabIndex = 0
        '
        'frmResultado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.tabConsultas)
        Me.KeyPreview = True
        Me.Name = "frmResultado"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resultado"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabConsultas As System.Windows.Forms.TabControl
End Class
