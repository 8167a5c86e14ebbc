<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAgregarProducto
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
        Me.TBProducto = New System.Windows.Forms.TextBox
        Me.TBStock1 = New System.Windows.Forms.TextBox
        Me.TBStock2 = New System.Windows.Forms.TextBox
        Me.TBActualizacion = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TBColor = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.BOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TBProducto
        '
        Me.TBProducto.Location = New System.Drawing.Point(112, 37)
        Me.TBProducto.Name = "TBProducto"
        Me.TBProducto.Size = New System.Drawing.Size(122, 20)
        Me.TBProducto.TabIndex = 0
        '
        'TBStock1
        '
        Me.TBStock1.AcceptsReturn = True
        Me.TBStock1.Location = New System.Drawing.Point(112, 63)
        Me.TBStock1.Name = "TBStock1"
        Me.TBStock1.Size = New System.Drawing.Size(122, 20)
        Me.TBStock1.TabIndex = 0
        '
        'TBStock2
        '
        Me.TBStock2.Location = New System.Drawing.Point(112, 89)
        Me.TBStock2.Name = "TBStock2"
        Me.TBStock2.Size = New System.Drawing.Size(122, 20)
        Me.TBStock2.TabIndex = 0
        '
        'TBActualizacion
        '
        Me.TBActualizacion.Location = New System.Drawing.Point(112, 115)
        Me.TBActualizacion.Name = "TBActualizacion"
        Me.TBActualizacion.Size = New System.Drawing.Size(122, 20)
        Me.TBActualizacion.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Producto"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Stock 1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Stock 2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Actualizacion"
        '
        'TBColor
        '
        Me.TBColor.Location = New System.Drawing.Point(112, 145)
        Me.TBColor.Name = "TBColor"
        Me.TBColor.Size = New System.Drawing.Size(122, 20)
        Me.TBColor.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Color"
        '
        'BOK
        '
        Me.BOK.Location = New System.Drawing.Point(75, 189)
        Me.BOK.Name = "BOK"
        Me.BOK.Size = New System.Drawing.Size(159, 31)
        Me.BOK.TabIndex = 2
        Me.BOK.Text = "Memorisar en DB y dejar"
        Me.BOK.UseVisualStyleBackColor = True
        '
        'FAgregarProducto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Controls.Add(Me.BOK)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBColor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TBActualizacion)
        Me.Controls.Add(Me.TBStock2)
        Me.Controls.Add(Me.TBStock1)
        Me.Controls.Add(Me.TBProducto)
        Me.Name = "FAgregarProducto"
        Me.Text = "FAgregarProducto"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TBProducto As System.Windows.Forms.TextBox
    Friend WithEvents TBStock1 As System.Windows.Forms.TextBox
    Friend WithEvents TBStock2 As System.Windows.Forms.TextBox
    Friend WithEvents TBActualizacion As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBColor As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BOK As System.Windows.Forms.Button
End Class
