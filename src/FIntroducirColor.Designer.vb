<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FIntroducirColor
    Inherits System.Windows.Forms.Form

    'Formularz przesłania metodę dispose, aby wyczyścić listę składników.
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

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to modyfikować, używając Projektanta formularzy systemu Windows.  
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TBColor = New System.Windows.Forms.TextBox
        Me.BOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TBColor
        '
        Me.TBColor.Location = New System.Drawing.Point(83, 53)
        Me.TBColor.Name = "TBColor"
        Me.TBColor.Size = New System.Drawing.Size(100, 20)
        Me.TBColor.TabIndex = 0
        '
        'BOK
        '
        Me.BOK.Location = New System.Drawing.Point(83, 91)
        Me.BOK.Name = "BOK"
        Me.BOK.Size = New System.Drawing.Size(100, 23)
        Me.BOK.TabIndex = 1
        Me.BOK.Text = "Enviar el color"
        Me.BOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(80, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Color para el producto"
        '
        'FIntroducirColor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(273, 154)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BOK)
        Me.Controls.Add(Me.TBColor)
        Me.Name = "FIntroducirColor"
        Me.Text = "FIntroducirColor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TBColor As System.Windows.Forms.TextBox
    Friend WithEvents BOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
