<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.LblLine = New System.Windows.Forms.Label()
        Me.ImsPiezas = New System.Windows.Forms.ImageList(Me.components)
        Me.TmrTetri = New System.Windows.Forms.Timer(Me.components)
        Me.PicGOver = New System.Windows.Forms.PictureBox()
        Me.ocxMJuego = New AxWMPLib.AxWindowsMediaPlayer()
        Me.GroCla = New System.Windows.Forms.GroupBox()
        Me.LblMensaje = New System.Windows.Forms.Label()
        Me.LblTecla = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelPausa1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelPausa2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.PicGOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ocxMJuego, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroCla.SuspendLayout()
        Me.PanelPausa1.SuspendLayout()
        Me.PanelPausa2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblLine
        '
        Me.LblLine.BackColor = System.Drawing.Color.White
        Me.LblLine.Location = New System.Drawing.Point(0, 41)
        Me.LblLine.Name = "LblLine"
        Me.LblLine.Size = New System.Drawing.Size(60, 2)
        Me.LblLine.TabIndex = 0
        '
        'ImsPiezas
        '
        Me.ImsPiezas.ImageStream = CType(resources.GetObject("ImsPiezas.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImsPiezas.TransparentColor = System.Drawing.Color.Transparent
        Me.ImsPiezas.Images.SetKeyName(0, "P00_Red.png")
        Me.ImsPiezas.Images.SetKeyName(1, "P01_Yellow.png")
        Me.ImsPiezas.Images.SetKeyName(2, "P02_Magenta.png")
        Me.ImsPiezas.Images.SetKeyName(3, "P03_Blue.png")
        Me.ImsPiezas.Images.SetKeyName(4, "P04_Cyan.png")
        Me.ImsPiezas.Images.SetKeyName(5, "P05_Green.png")
        Me.ImsPiezas.Images.SetKeyName(6, "P06_Orange.png")
        Me.ImsPiezas.Images.SetKeyName(7, "P07_Silver.png")
        Me.ImsPiezas.Images.SetKeyName(8, "P08_Red2.png")
        Me.ImsPiezas.Images.SetKeyName(9, "P09_Red.png")
        Me.ImsPiezas.Images.SetKeyName(10, "P10_Yellow.png")
        Me.ImsPiezas.Images.SetKeyName(11, "P11_Magenta.png")
        Me.ImsPiezas.Images.SetKeyName(12, "P12_Blue.png")
        Me.ImsPiezas.Images.SetKeyName(13, "P13_Cyan.png")
        Me.ImsPiezas.Images.SetKeyName(14, "P14_Green.png")
        Me.ImsPiezas.Images.SetKeyName(15, "P15_Orange.png")
        Me.ImsPiezas.Images.SetKeyName(16, "P16_Silver.png")
        Me.ImsPiezas.Images.SetKeyName(17, "P17_Red2.png")
        Me.ImsPiezas.Images.SetKeyName(18, "P18_Red.png")
        Me.ImsPiezas.Images.SetKeyName(19, "P19_Yellow.png")
        Me.ImsPiezas.Images.SetKeyName(20, "P20_Magenta.png")
        Me.ImsPiezas.Images.SetKeyName(21, "P21_Blue.png")
        Me.ImsPiezas.Images.SetKeyName(22, "P22_Cyan.png")
        Me.ImsPiezas.Images.SetKeyName(23, "P23_Green.png")
        Me.ImsPiezas.Images.SetKeyName(24, "P24_Orange.png")
        Me.ImsPiezas.Images.SetKeyName(25, "P25_Silver.png")
        Me.ImsPiezas.Images.SetKeyName(26, "P26_Red2.png")
        Me.ImsPiezas.Images.SetKeyName(27, "P27_Red.png")
        Me.ImsPiezas.Images.SetKeyName(28, "P28_Yellow.png")
        Me.ImsPiezas.Images.SetKeyName(29, "P29_Magenta.png")
        Me.ImsPiezas.Images.SetKeyName(30, "P30_Blue.png")
        Me.ImsPiezas.Images.SetKeyName(31, "P31_Cyan.png")
        Me.ImsPiezas.Images.SetKeyName(32, "P32_Green.png")
        Me.ImsPiezas.Images.SetKeyName(33, "P33_Orange.png")
        Me.ImsPiezas.Images.SetKeyName(34, "P34_Silver.png")
        Me.ImsPiezas.Images.SetKeyName(35, "P35_Red2.png")
        Me.ImsPiezas.Images.SetKeyName(36, "P36_Red.png")
        Me.ImsPiezas.Images.SetKeyName(37, "P37_Yellow.png")
        Me.ImsPiezas.Images.SetKeyName(38, "P38_Magenta.png")
        Me.ImsPiezas.Images.SetKeyName(39, "P39_Blue.png")
        Me.ImsPiezas.Images.SetKeyName(40, "P40_Cyan.png")
        Me.ImsPiezas.Images.SetKeyName(41, "P41_Green.png")
        Me.ImsPiezas.Images.SetKeyName(42, "P42_Orange.png")
        Me.ImsPiezas.Images.SetKeyName(43, "P43_Silver.png")
        Me.ImsPiezas.Images.SetKeyName(44, "P44_Red2.png")
        '
        'TmrTetri
        '
        Me.TmrTetri.Interval = 850
        '
        'PicGOver
        '
        Me.PicGOver.Image = CType(resources.GetObject("PicGOver.Image"), System.Drawing.Image)
        Me.PicGOver.Location = New System.Drawing.Point(45, 141)
        Me.PicGOver.Name = "PicGOver"
        Me.PicGOver.Size = New System.Drawing.Size(200, 50)
        Me.PicGOver.TabIndex = 3
        Me.PicGOver.TabStop = False
        Me.PicGOver.Visible = False
        '
        'ocxMJuego
        '
        Me.ocxMJuego.Enabled = True
        Me.ocxMJuego.Location = New System.Drawing.Point(12, 435)
        Me.ocxMJuego.Name = "ocxMJuego"
        Me.ocxMJuego.OcxState = CType(resources.GetObject("ocxMJuego.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ocxMJuego.Size = New System.Drawing.Size(50, 39)
        Me.ocxMJuego.TabIndex = 4
        Me.ocxMJuego.Visible = False
        '
        'GroCla
        '
        Me.GroCla.BackColor = System.Drawing.Color.White
        Me.GroCla.Controls.Add(Me.LblMensaje)
        Me.GroCla.Controls.Add(Me.LblTecla)
        Me.GroCla.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroCla.Location = New System.Drawing.Point(34, 242)
        Me.GroCla.Name = "GroCla"
        Me.GroCla.Size = New System.Drawing.Size(230, 130)
        Me.GroCla.TabIndex = 5
        Me.GroCla.TabStop = False
        Me.GroCla.Text = "Juego Clásico Tetris"
        Me.GroCla.Visible = False
        '
        'LblMensaje
        '
        Me.LblMensaje.AutoSize = True
        Me.LblMensaje.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMensaje.ForeColor = System.Drawing.Color.Blue
        Me.LblMensaje.Location = New System.Drawing.Point(27, 30)
        Me.LblMensaje.Name = "LblMensaje"
        Me.LblMensaje.Size = New System.Drawing.Size(70, 22)
        Me.LblMensaje.TabIndex = 1
        Me.LblMensaje.Text = "Label1"
        Me.LblMensaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTecla
        '
        Me.LblTecla.AutoSize = True
        Me.LblTecla.Location = New System.Drawing.Point(28, 82)
        Me.LblTecla.Name = "LblTecla"
        Me.LblTecla.Size = New System.Drawing.Size(176, 36)
        Me.LblTecla.TabIndex = 0
        Me.LblTecla.Text = "Pulsa tecla < ENTER >" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para comenzar"
        Me.LblTecla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Consolas", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(24, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 34)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "P A U S A"
        '
        'PanelPausa1
        '
        Me.PanelPausa1.Controls.Add(Me.Label1)
        Me.PanelPausa1.Controls.Add(Me.Label2)
        Me.PanelPausa1.Location = New System.Drawing.Point(45, 61)
        Me.PanelPausa1.Name = "PanelPausa1"
        Me.PanelPausa1.Size = New System.Drawing.Size(200, 60)
        Me.PanelPausa1.TabIndex = 7
        Me.PanelPausa1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(17, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 18)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Tecla < P > continua"
        '
        'PanelPausa2
        '
        Me.PanelPausa2.Controls.Add(Me.Label3)
        Me.PanelPausa2.Controls.Add(Me.Label4)
        Me.PanelPausa2.Location = New System.Drawing.Point(91, 414)
        Me.PanelPausa2.Name = "PanelPausa2"
        Me.PanelPausa2.Size = New System.Drawing.Size(130, 60)
        Me.PanelPausa2.TabIndex = 8
        Me.PanelPausa2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(2, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Tecla < P > continua"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(15, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 24)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "P A U S A"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(300, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelPausa2)
        Me.Controls.Add(Me.PanelPausa1)
        Me.Controls.Add(Me.GroCla)
        Me.Controls.Add(Me.ocxMJuego)
        Me.Controls.Add(Me.PicGOver)
        Me.Controls.Add(Me.LblLine)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.PicGOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ocxMJuego, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroCla.ResumeLayout(False)
        Me.GroCla.PerformLayout()
        Me.PanelPausa1.ResumeLayout(False)
        Me.PanelPausa1.PerformLayout()
        Me.PanelPausa2.ResumeLayout(False)
        Me.PanelPausa2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblLine As System.Windows.Forms.Label
    Friend WithEvents ImsPiezas As System.Windows.Forms.ImageList
    Friend WithEvents TmrTetri As System.Windows.Forms.Timer
    Friend WithEvents PicGOver As System.Windows.Forms.PictureBox
    Friend WithEvents ocxMJuego As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents GroCla As System.Windows.Forms.GroupBox
    Friend WithEvents LblTecla As System.Windows.Forms.Label
    Friend WithEvents LblMensaje As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelPausa1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelPausa2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
