<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.lblContrib = New System.Windows.Forms.Label()
        Me.btnGerar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblContrib
        '
        Me.lblContrib.AutoSize = True
        Me.lblContrib.Location = New System.Drawing.Point(12, 20)
        Me.lblContrib.Name = "lblContrib"
        Me.lblContrib.Size = New System.Drawing.Size(70, 13)
        Me.lblContrib.TabIndex = 0
        Me.lblContrib.Text = "Contribuinte:"
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(12, 50)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(120, 28)
        Me.btnGerar.TabIndex = 1
        Me.btnGerar.Text = "Gerar XML"
        Me.btnGerar.UseVisualStyleBackColor = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 100)
        Me.Controls.Add(Me.btnGerar)
        Me.Controls.Add(Me.lblContrib)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Declaração Periódica de IVA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblContrib As System.Windows.Forms.Label
    Friend WithEvents btnGerar As System.Windows.Forms.Button
End Class
