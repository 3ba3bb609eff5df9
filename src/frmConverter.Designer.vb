<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConverter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConverter))
        Me.txtConvertire = New System.Windows.Forms.TextBox
        Me.btnConverti = New System.Windows.Forms.Button
        Me.lblCredits = New System.Windows.Forms.Label
        Me.lblConvertito = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtConvertire
        '
        Me.txtConvertire.Location = New System.Drawing.Point(242, 23)
        Me.txtConvertire.MaxLength = 18
        Me.txtConvertire.Name = "txtConvertire"
        Me.txtConvertire.Size = New System.Drawing.Size(186, 20)
        Me.txtConvertire.TabIndex = 0
        Me.txtConvertire.Text = "1"
        '
        'btnConverti
        '
        Me.btnConverti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConverti.Location = New System.Drawing.Point(19, 23)
        Me.btnConverti.Name = "btnConverti"
        Me.btnConverti.Size = New System.Drawing.Size(206, 20)
        Me.btnConverti.TabIndex = 1
        Me.btnConverti.Text = "Conversione"
        Me.btnConverti.UseVisualStyleBackColor = True
        '
        'lblCredits
        '
        Me.lblCredits.AutoSize = True
        Me.lblCredits.Location = New System.Drawing.Point(757, 23)
        Me.lblCredits.Name = "lblCredits"
        Me.lblCredits.Size = New System.Drawing.Size(133, 13)
        Me.lblCredits.TabIndex = 3
        Me.lblCredits.Text = "Reybozblog.example | Landaza.example"
        '
        'lblConvertito
        '
        Me.lblConvertito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConvertito.Location = New System.Drawing.Point(19, 52)
        Me.lblConvertito.Multiline = True
        Me.lblConvertito.Name = "lblConvertito"
        Me.lblConvertito.Size = New System.Drawing.Size(871, 73)
        Me.lblConvertito.TabIndex = 4
        Me.lblConvertito.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmConverter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(911, 138)
        Me.Controls.Add(Me.lblConvertito)
        Me.Controls.Add(Me.lblCredits)
        Me.Controls.Add(Me.btnConverti)
        Me.Controls.Add(Me.txtConvertire)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmConverter"
        Me.Text = " Landaza.example - Convertitore di Numeri in Parole"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtConvertire As System.Windows.Forms.TextBox
    Friend WithEvents btnConverti As System.Windows.Forms.Button
    Friend WithEvents lblCredits As System.Windows.Forms.Label
    Friend WithEvents lblConvertito As System.Windows.Forms.TextBox

End Class
