<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.LblNota1 = New System.Windows.Forms.Label()
        Me.LblNota2 = New System.Windows.Forms.Label()
        Me.LblNota3 = New System.Windows.Forms.Label()
        Me.LblNota4 = New System.Windows.Forms.Label()
        Me.LblCanal = New System.Windows.Forms.LinkLabel()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.BtnOpcion = New System.Windows.Forms.Button()
        Me.PicTeclas = New System.Windows.Forms.PictureBox()
        Me.LblTeclado = New System.Windows.Forms.Label()
        CType(Me.PicTeclas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblNota1
        '
        Me.LblNota1.AutoSize = True
        Me.LblNota1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNota1.ForeColor = System.Drawing.Color.White
        Me.LblNota1.Location = New System.Drawing.Point(6, 18)
        Me.LblNota1.Name = "LblNota1"
        Me.LblNota1.Size = New System.Drawing.Size(553, 32)
        Me.LblNota1.TabIndex = 0
        Me.LblNota1.Text = "Tetris es un videojuego de puzzle originalmente diseñado y programado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "por Alekséi Pázhitnov " & _
            "en la Unión Soviética. Fue lanzado el 6 de junio 1984."
        '
        'LblNota2
        '
        Me.LblNota2.AutoSize = True
        Me.LblNota2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNota2.ForeColor = System.Drawing.Color.Yellow
        Me.LblNota2.Location = New System.Drawing.Point(6, 61)
        Me.LblNota2.Name = "LblNota2"
        Me.LblNota2.Size = New System.Drawing.Size(535, 160)
        Me.LblNota2.TabIndex = 1
        Me.LblNota2.Text = resources.GetString("LblNota2.Text")
        '
        'LblNota3
        '
        Me.LblNota3.AutoSize = True
        Me.LblNota3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNota3.ForeColor = System.Drawing.Color.Red
        Me.LblNota3.Location = New System.Drawing.Point(6, 230)
        Me.LblNota3.Name = "LblNota3"
        Me.LblNota3.Size = New System.Drawing.Size(539, 176)
        Me.LblNota3.TabIndex = 2
        Me.LblNota3.Text = resources.GetString("LblNota3.Text")
        '
        'LblNota4
        '
        Me.LblNota4.AutoSize = True
        Me.LblNota4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNota4.ForeColor = System.Drawing.Color.White
        Me.LblNota4.Location = New System.Drawing.Point(6, 419)
        Me.LblNota4.Name = "LblNota4"
        Me.LblNota4.Size = New System.Drawing.Size(521, 32)
        Me.LblNota4.TabIndex = 3
        Me.LblNota4.Text = "GRACIAS por jugar, se agradecen comentarios, like y suscripción en mi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "página YouTube. Hacer link en el enlace."
        '
        'LblCanal
        '
        Me.LblCanal.AutoSize = True
        Me.LblCanal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCanal.LinkColor = System.Drawing.Color.LightSkyBlue
        Me.LblCanal.Location = New System.Drawing.Point(327, 442)
        Me.LblCanal.Name = "LblCanal"
        Me.LblCanal.Size = New System.Drawing.Size(122, 18)
        Me.LblCanal.TabIndex = 4
        Me.LblCanal.TabStop = True
        Me.LblCanal.Text = "Canal YouTube"
        Me.LblCanal.VisitedLinkColor = System.Drawing.Color.DarkMagenta
        '
        'BtnCerrar
        '
        Me.BtnCerrar.BackColor = System.Drawing.Color.White
        Me.BtnCerrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCerrar.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.Location = New System.Drawing.Point(44, 465)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(100, 26)
        Me.BtnCerrar.TabIndex = 5
        Me.BtnCerrar.Text = "Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = False
        '
        'BtnOpcion
        '
        Me.BtnOpcion.BackColor = System.Drawing.Color.White
        Me.BtnOpcion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnOpcion.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOpcion.Location = New System.Drawing.Point(181, 465)
        Me.BtnOpcion.Name = "BtnOpcion"
        Me.BtnOpcion.Size = New System.Drawing.Size(100, 26)
        Me.BtnOpcion.TabIndex = 6
        Me.BtnOpcion.UseVisualStyleBackColor = False
        '
        'PicTeclas
        '
        Me.PicTeclas.Image = CType(resources.GetObject("PicTeclas.Image"), System.Drawing.Image)
        Me.PicTeclas.Location = New System.Drawing.Point(11, 3)
        Me.PicTeclas.Name = "PicTeclas"
        Me.PicTeclas.Size = New System.Drawing.Size(550, 350)
        Me.PicTeclas.TabIndex = 7
        Me.PicTeclas.TabStop = False
        '
        'LblTeclado
        '
        Me.LblTeclado.AutoSize = True
        Me.LblTeclado.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTeclado.ForeColor = System.Drawing.Color.Red
        Me.LblTeclado.Location = New System.Drawing.Point(8, 358)
        Me.LblTeclado.Name = "LblTeclado"
        Me.LblTeclado.Size = New System.Drawing.Size(536, 48)
        Me.LblTeclado.TabIndex = 8
        Me.LblTeclado.Text = "Teclas N y M solo funcionan su activación / desactivación mientras" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "jugamos " & _
            "y las piezas caen. CUIDADO con la tecla ESC puesto que CIERRA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la pantalla de juego y " & _
            "no guarda nada."
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(564, 512)
        Me.Controls.Add(Me.LblTeclado)
        Me.Controls.Add(Me.PicTeclas)
        Me.Controls.Add(Me.BtnOpcion)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.LblCanal)
        Me.Controls.Add(Me.LblNota4)
        Me.Controls.Add(Me.LblNota3)
        Me.Controls.Add(Me.LblNota2)
        Me.Controls.Add(Me.LblNota1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PicTeclas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblNota1 As System.Windows.Forms.Label
    Friend WithEvents LblNota2 As System.Windows.Forms.Label
    Friend WithEvents LblNota3 As System.Windows.Forms.Label
    Friend WithEvents LblNota4 As System.Windows.Forms.Label
    Friend WithEvents LblCanal As System.Windows.Forms.LinkLabel
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents BtnOpcion As System.Windows.Forms.Button
    Friend WithEvents PicTeclas As System.Windows.Forms.PictureBox
    Friend WithEvents LblTeclado As System.Windows.Forms.Label
End Class
