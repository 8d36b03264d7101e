<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGradients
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
        Me.bttnLinearGradient = New System.Windows.Forms.Button
        Me.bttnPathGradient = New System.Windows.Forms.Button
        Me.bttnAnimatedGradient = New System.Windows.Forms.Button
        Me.bttnRectangleGradient = New System.Windows.Forms.Button
        Me.bttnDiagGradient = New System.Windows.Forms.Button
        Me.bttnGradientText = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'bttnLinearGradient
        '
        Me.bttnLinearGradient.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bttnLinearGradient.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttnLinearGradient.Location = New System.Drawing.Point(3, 384)
        Me.bttnLinearGradient.Name = "bttnLinearGradient"
        Me.bttnLinearGradient.Size = New System.Drawing.Size(192, 24)
        Me.bttnLinearGradient.TabIndex = 18
        Me.bttnLinearGradient.Text = "Linear Gradient"
        '
        'bttnPathGradient
        '
        Me.bttnPathGradient.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bttnPathGradient.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttnPathGradient.Location = New System.Drawing.Point(219, 416)
        Me.bttnPathGradient.Name = "bttnPathGradient"
        Me.bttnPathGradient.Size = New System.Drawing.Size(192, 24)
        Me.bttnPathGradient.TabIndex = 14
        Me.bttnPathGradient.Text = "Path Gradient"
        '
        'bttnAnimatedGradient
        '
        Me.bttnAnimatedGradient.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bttnAnimatedGradient.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttnAnimatedGradient.Location = New System.Drawing.Point(435, 416)
        Me.bttnAnimatedGradient.Name = "bttnAnimatedGradient"
        Me.bttnAnimatedGradient.Size = New System.Drawing.Size(192, 24)
        Me.bttnAnimatedGradient.TabIndex = 15
        Me.bttnAnimatedGradient.Text = "Animated Gradient"
        '
        'bttnRectangleGradient
        '
        Me.bttnRectangleGradient.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bttnRectangleGradient.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttnRectangleGradient.Location = New System.Drawing.Point(435, 384)
        Me.bttnRectangleGradient.Name = "bttnRectangleGradient"
        Me.bttnRectangleGradient.Size = New System.Drawing.Size(192, 24)
        Me.bttnRectangleGradient.TabIndex = 16
        Me.bttnRectangleGradient.Text = "Rectangle Gradient"
        '
        'bttnDiagGradient
        '
        Me.bttnDiagGradient.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bttnDiagGradient.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttnDiagGradient.Location = New System.Drawing.Point(3, 416)
        Me.bttnDiagGradient.Name = "bttnDiagGradient"
        Me.bttnDiagGradient.Size = New System.Drawing.Size(192, 24)
        Me.bttnDiagGradient.TabIndex = 17
        Me.bttnDiagGradient.Text = "Diagonal Linear Gradient"
        '
        'bttnGradientText
        '
        Me.bttnGradientText.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bttnGradientText.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttnGradientText.Location = New System.Drawing.Point(219, 384)
        Me.bttnGradientText.Name = "bttnGradientText"
        Me.bttnGradientText.Size = New System.Drawing.Size(192, 24)
        Me.bttnGradientText.TabIndex = 13
        Me.bttnGradientText.Text = "Gradient Text"
        '
        'frmGradients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 442)
        Me.Controls.Add(Me.bttnLinearGradient)
        Me.Controls.Add(Me.bttnPathGradient)
        Me.Controls.Add(Me.bttnAnimatedGradient)
        Me.Controls.Add(Me.bttnRectangleGradient)
        Me.Controls.Add(Me.bttnDiagGradient)
        Me.Controls.Add(Me.bttnGradientText)
        Me.Name = "frmGradients"
        Me.Text = "GDI Gradients"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bttnLinearGradient As System.Windows.Forms.Button
    Friend WithEvents bttnPathGradient As System.Windows.Forms.Button
    Friend WithEvents bttnAnimatedGradient As System.Windows.Forms.Button
    Friend WithEvents bttnRectangleGradient As System.Windows.Forms.Button
    Friend WithEvents bttnDiagGradient As System.Windows.Forms.Button
    Friend WithEvents bttnGradientText As System.Windows.Forms.Button

End Class
