<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.components = New System.ComponentModel.Container()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnDown = New System.Windows.Forms.Button()
        Me.BtnUp = New System.Windows.Forms.Button()
        Me.LblN1 = New System.Windows.Forms.Label()
        Me.LblN2 = New System.Windows.Forms.Label()
        Me.LblN3 = New System.Windows.Forms.Label()
        Me.TmrLapsus = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'BtnOk
        '
        Me.BtnOk.Image = My.Resources.Ok
        Me.BtnOk.Location = New System.Drawing.Point(206, 35)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(40, 40)
        Me.BtnOk.TabIndex = 2
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnDown
        '
        Me.BtnDown.Image = My.Resources.Down
        Me.BtnDown.Location = New System.Drawing.Point(152, 58)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(48, 48)
        Me.BtnDown.TabIndex = 1
        Me.BtnDown.UseVisualStyleBackColor = True
        '
        'BtnUp
        '
        Me.BtnUp.Image = My.Resources.Up
        Me.BtnUp.Location = New System.Drawing.Point(152, 4)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(48, 48)
        Me.BtnUp.TabIndex = 0
        Me.BtnUp.UseVisualStyleBackColor = True
        '
        'LblN1
        '
        Me.LblN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblN1.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblN1.ForeColor = System.Drawing.Color.Yellow
        Me.LblN1.Location = New System.Drawing.Point(12, 34)
        Me.LblN1.Name = "LblN1"
        Me.LblN1.Size = New System.Drawing.Size(40, 40)
        Me.LblN1.TabIndex = 3
        Me.LblN1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblN2
        '
        Me.LblN2.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblN2.ForeColor = System.Drawing.Color.Yellow
        Me.LblN2.Location = New System.Drawing.Point(58, 34)
        Me.LblN2.Name = "LblN2"
        Me.LblN2.Size = New System.Drawing.Size(40, 40)
        Me.LblN2.TabIndex = 4
        Me.LblN2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblN3
        '
        Me.LblN3.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblN3.ForeColor = System.Drawing.Color.Yellow
        Me.LblN3.Location = New System.Drawing.Point(104, 34)
        Me.LblN3.Name = "LblN3"
        Me.LblN3.Size = New System.Drawing.Size(40, 40)
        Me.LblN3.TabIndex = 5
        Me.LblN3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TmrLapsus
        '
        Me.TmrLapsus.Interval = 1000
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.HotTrack
        Me.ClientSize = New System.Drawing.Size(264, 147)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblN3)
        Me.Controls.Add(Me.LblN2)
        Me.Controls.Add(Me.LblN1)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnDown)
        Me.Controls.Add(Me.BtnUp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Introducir Iniciales  (Clasificación)"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnUp As System.Windows.Forms.Button
    Friend WithEvents BtnDown As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents LblN1 As System.Windows.Forms.Label
    Friend WithEvents LblN2 As System.Windows.Forms.Label
    Friend WithEvents LblN3 As System.Windows.Forms.Label
    Friend WithEvents TmrLapsus As System.Windows.Forms.Timer
End Class
