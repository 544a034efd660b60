<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.NudTam = New System.Windows.Forms.NumericUpDown()
        Me.NudFila = New System.Windows.Forms.NumericUpDown()
        Me.NudColu = New System.Windows.Forms.NumericUpDown()
        Me.LblTam = New System.Windows.Forms.Label()
        Me.LblFila = New System.Windows.Forms.Label()
        Me.LblColu = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pic24 = New System.Windows.Forms.PictureBox()
        Me.Pic23 = New System.Windows.Forms.PictureBox()
        Me.Pic22 = New System.Windows.Forms.PictureBox()
        Me.Pic21 = New System.Windows.Forms.PictureBox()
        Me.Pic20 = New System.Windows.Forms.PictureBox()
        Me.Pic19 = New System.Windows.Forms.PictureBox()
        Me.Pic18 = New System.Windows.Forms.PictureBox()
        Me.Pic17 = New System.Windows.Forms.PictureBox()
        Me.Pic16 = New System.Windows.Forms.PictureBox()
        Me.Pic15 = New System.Windows.Forms.PictureBox()
        Me.Pic14 = New System.Windows.Forms.PictureBox()
        Me.Pic13 = New System.Windows.Forms.PictureBox()
        Me.Pic12 = New System.Windows.Forms.PictureBox()
        Me.Pic11 = New System.Windows.Forms.PictureBox()
        Me.Pic10 = New System.Windows.Forms.PictureBox()
        Me.Pic09 = New System.Windows.Forms.PictureBox()
        Me.Pic08 = New System.Windows.Forms.PictureBox()
        Me.Pic07 = New System.Windows.Forms.PictureBox()
        Me.Pic06 = New System.Windows.Forms.PictureBox()
        Me.Pic05 = New System.Windows.Forms.PictureBox()
        Me.Pic04 = New System.Windows.Forms.PictureBox()
        Me.Pic03 = New System.Windows.Forms.PictureBox()
        Me.Pic02 = New System.Windows.Forms.PictureBox()
        Me.Pic01 = New System.Windows.Forms.PictureBox()
        Me.LblNext = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuInicio = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInicioJugar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInicioPClasico = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInicioPLineas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInicioPNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLinea1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInicioSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJuegos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJuegosClasico = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJuegosLineas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJuegosNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJuegosTodas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOpciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOpcionesLT = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOpcionesC = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOpcionesFondo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuColor1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuColor2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuColor3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuColor4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuColor5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuColor6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOpcionesPiezas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuForma1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuForma2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuForma3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuForma4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuForma5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLinea2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuMusic = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBloque1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBloque2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBloque3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFX = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAyuda = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAyudaAutor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAyudaComo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAyudaTeclas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLinea3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAyudaVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblPuntosE = New System.Windows.Forms.Label()
        Me.LblLineasE = New System.Windows.Forms.Label()
        Me.LblSpeedE = New System.Windows.Forms.Label()
        Me.LblScreenE = New System.Windows.Forms.Label()
        Me.LblPuntos = New System.Windows.Forms.Label()
        Me.LblLineas = New System.Windows.Forms.Label()
        Me.LblSpeed = New System.Windows.Forms.Label()
        Me.LblScreen = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LblPos8 = New System.Windows.Forms.Label()
        Me.LblPos7 = New System.Windows.Forms.Label()
        Me.LblPos6 = New System.Windows.Forms.Label()
        Me.LblPos5 = New System.Windows.Forms.Label()
        Me.LblPos4 = New System.Windows.Forms.Label()
        Me.LblPos3 = New System.Windows.Forms.Label()
        Me.LblPos2 = New System.Windows.Forms.Label()
        Me.LblPos1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblNota = New System.Windows.Forms.Label()
        Me.LblVersion2 = New System.Windows.Forms.Label()
        Me.LblVersion = New System.Windows.Forms.Label()
        Me.LblFecha2 = New System.Windows.Forms.Label()
        Me.LblFecha = New System.Windows.Forms.Label()
        Me.LblAutor2 = New System.Windows.Forms.Label()
        Me.LblAutor = New System.Windows.Forms.Label()
        Me.PicTitulo = New System.Windows.Forms.PictureBox()
        Me.ocxMPresenta = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LblPos16 = New System.Windows.Forms.Label()
        Me.LblPos15 = New System.Windows.Forms.Label()
        Me.LblPos14 = New System.Windows.Forms.Label()
        Me.LblPos13 = New System.Windows.Forms.Label()
        Me.LblPos12 = New System.Windows.Forms.Label()
        Me.LblPos11 = New System.Windows.Forms.Label()
        Me.LblPos10 = New System.Windows.Forms.Label()
        Me.LblPos9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LblPos24 = New System.Windows.Forms.Label()
        Me.LblPos23 = New System.Windows.Forms.Label()
        Me.LblPos22 = New System.Windows.Forms.Label()
        Me.LblPos21 = New System.Windows.Forms.Label()
        Me.LblPos20 = New System.Windows.Forms.Label()
        Me.LblPos19 = New System.Windows.Forms.Label()
        Me.LblPos18 = New System.Windows.Forms.Label()
        Me.LblPos17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        CType(Me.NudTam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudFila, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudColu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Pic24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PicTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ocxMPresenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.NudTam)
        Me.Panel2.Controls.Add(Me.NudFila)
        Me.Panel2.Controls.Add(Me.NudColu)
        Me.Panel2.Controls.Add(Me.LblTam)
        Me.Panel2.Controls.Add(Me.LblFila)
        Me.Panel2.Controls.Add(Me.LblColu)
        Me.Panel2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(8, 172)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(251, 109)
        Me.Panel2.TabIndex = 6
        '
        'NudTam
        '
        Me.NudTam.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudTam.ForeColor = System.Drawing.Color.Blue
        Me.NudTam.Location = New System.Drawing.Point(194, 72)
        Me.NudTam.Maximum = New Decimal(New Integer() {42, 0, 0, 0})
        Me.NudTam.Minimum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NudTam.Name = "NudTam"
        Me.NudTam.ReadOnly = True
        Me.NudTam.Size = New System.Drawing.Size(44, 26)
        Me.NudTam.TabIndex = 3
        Me.NudTam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NudTam.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NudFila
        '
        Me.NudFila.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudFila.ForeColor = System.Drawing.Color.Blue
        Me.NudFila.Location = New System.Drawing.Point(194, 41)
        Me.NudFila.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NudFila.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NudFila.Name = "NudFila"
        Me.NudFila.ReadOnly = True
        Me.NudFila.Size = New System.Drawing.Size(44, 26)
        Me.NudFila.TabIndex = 2
        Me.NudFila.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NudFila.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'NudColu
        '
        Me.NudColu.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudColu.ForeColor = System.Drawing.Color.Blue
        Me.NudColu.Location = New System.Drawing.Point(194, 9)
        Me.NudColu.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NudColu.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NudColu.Name = "NudColu"
        Me.NudColu.ReadOnly = True
        Me.NudColu.Size = New System.Drawing.Size(44, 26)
        Me.NudColu.TabIndex = 1
        Me.NudColu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NudColu.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'LblTam
        '
        Me.LblTam.AutoSize = True
        Me.LblTam.ForeColor = System.Drawing.Color.White
        Me.LblTam.Location = New System.Drawing.Point(6, 75)
        Me.LblTam.Name = "LblTam"
        Me.LblTam.Size = New System.Drawing.Size(184, 18)
        Me.LblTam.TabIndex = 9
        Me.LblTam.Text = "Tamaño Piezas (12-42):"
        '
        'LblFila
        '
        Me.LblFila.AutoSize = True
        Me.LblFila.ForeColor = System.Drawing.Color.White
        Me.LblFila.Location = New System.Drawing.Point(6, 46)
        Me.LblFila.Name = "LblFila"
        Me.LblFila.Size = New System.Drawing.Size(120, 18)
        Me.LblFila.TabIndex = 8
        Me.LblFila.Text = "Filas (20-40):"
        '
        'LblColu
        '
        Me.LblColu.AutoSize = True
        Me.LblColu.ForeColor = System.Drawing.Color.White
        Me.LblColu.Location = New System.Drawing.Point(6, 18)
        Me.LblColu.Name = "LblColu"
        Me.LblColu.Size = New System.Drawing.Size(144, 18)
        Me.LblColu.TabIndex = 7
        Me.LblColu.Text = "Columnas (10-20):"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Pic24)
        Me.Panel1.Controls.Add(Me.Pic23)
        Me.Panel1.Controls.Add(Me.Pic22)
        Me.Panel1.Controls.Add(Me.Pic21)
        Me.Panel1.Controls.Add(Me.Pic20)
        Me.Panel1.Controls.Add(Me.Pic19)
        Me.Panel1.Controls.Add(Me.Pic18)
        Me.Panel1.Controls.Add(Me.Pic17)
        Me.Panel1.Controls.Add(Me.Pic16)
        Me.Panel1.Controls.Add(Me.Pic15)
        Me.Panel1.Controls.Add(Me.Pic14)
        Me.Panel1.Controls.Add(Me.Pic13)
        Me.Panel1.Controls.Add(Me.Pic12)
        Me.Panel1.Controls.Add(Me.Pic11)
        Me.Panel1.Controls.Add(Me.Pic10)
        Me.Panel1.Controls.Add(Me.Pic09)
        Me.Panel1.Controls.Add(Me.Pic08)
        Me.Panel1.Controls.Add(Me.Pic07)
        Me.Panel1.Controls.Add(Me.Pic06)
        Me.Panel1.Controls.Add(Me.Pic05)
        Me.Panel1.Controls.Add(Me.Pic04)
        Me.Panel1.Controls.Add(Me.Pic03)
        Me.Panel1.Controls.Add(Me.Pic02)
        Me.Panel1.Controls.Add(Me.Pic01)
        Me.Panel1.Controls.Add(Me.LblNext)
        Me.Panel1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(8, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(180, 123)
        Me.Panel1.TabIndex = 8
        '
        'Pic24
        '
        Me.Pic24.BackColor = System.Drawing.Color.Transparent
        Me.Pic24.Location = New System.Drawing.Point(144, 93)
        Me.Pic24.Name = "Pic24"
        Me.Pic24.Size = New System.Drawing.Size(20, 20)
        Me.Pic24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic24.TabIndex = 24
        Me.Pic24.TabStop = False
        '
        'Pic23
        '
        Me.Pic23.BackColor = System.Drawing.Color.Transparent
        Me.Pic23.Location = New System.Drawing.Point(144, 72)
        Me.Pic23.Name = "Pic23"
        Me.Pic23.Size = New System.Drawing.Size(20, 20)
        Me.Pic23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic23.TabIndex = 23
        Me.Pic23.TabStop = False
        '
        'Pic22
        '
        Me.Pic22.BackColor = System.Drawing.Color.Transparent
        Me.Pic22.Location = New System.Drawing.Point(144, 51)
        Me.Pic22.Name = "Pic22"
        Me.Pic22.Size = New System.Drawing.Size(20, 20)
        Me.Pic22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic22.TabIndex = 22
        Me.Pic22.TabStop = False
        '
        'Pic21
        '
        Me.Pic21.BackColor = System.Drawing.Color.Transparent
        Me.Pic21.Location = New System.Drawing.Point(144, 30)
        Me.Pic21.Name = "Pic21"
        Me.Pic21.Size = New System.Drawing.Size(20, 20)
        Me.Pic21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic21.TabIndex = 21
        Me.Pic21.TabStop = False
        '
        'Pic20
        '
        Me.Pic20.BackColor = System.Drawing.Color.Transparent
        Me.Pic20.Location = New System.Drawing.Point(123, 93)
        Me.Pic20.Name = "Pic20"
        Me.Pic20.Size = New System.Drawing.Size(20, 20)
        Me.Pic20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic20.TabIndex = 20
        Me.Pic20.TabStop = False
        '
        'Pic19
        '
        Me.Pic19.BackColor = System.Drawing.Color.Transparent
        Me.Pic19.Location = New System.Drawing.Point(123, 72)
        Me.Pic19.Name = "Pic19"
        Me.Pic19.Size = New System.Drawing.Size(20, 20)
        Me.Pic19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic19.TabIndex = 19
        Me.Pic19.TabStop = False
        '
        'Pic18
        '
        Me.Pic18.BackColor = System.Drawing.Color.Transparent
        Me.Pic18.Location = New System.Drawing.Point(123, 51)
        Me.Pic18.Name = "Pic18"
        Me.Pic18.Size = New System.Drawing.Size(20, 20)
        Me.Pic18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic18.TabIndex = 18
        Me.Pic18.TabStop = False
        '
        'Pic17
        '
        Me.Pic17.BackColor = System.Drawing.Color.Transparent
        Me.Pic17.Location = New System.Drawing.Point(123, 30)
        Me.Pic17.Name = "Pic17"
        Me.Pic17.Size = New System.Drawing.Size(20, 20)
        Me.Pic17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic17.TabIndex = 17
        Me.Pic17.TabStop = False
        '
        'Pic16
        '
        Me.Pic16.BackColor = System.Drawing.Color.Transparent
        Me.Pic16.Location = New System.Drawing.Point(102, 93)
        Me.Pic16.Name = "Pic16"
        Me.Pic16.Size = New System.Drawing.Size(20, 20)
        Me.Pic16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic16.TabIndex = 16
        Me.Pic16.TabStop = False
        '
        'Pic15
        '
        Me.Pic15.BackColor = System.Drawing.Color.Transparent
        Me.Pic15.Location = New System.Drawing.Point(102, 72)
        Me.Pic15.Name = "Pic15"
        Me.Pic15.Size = New System.Drawing.Size(20, 20)
        Me.Pic15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic15.TabIndex = 15
        Me.Pic15.TabStop = False
        '
        'Pic14
        '
        Me.Pic14.BackColor = System.Drawing.Color.Transparent
        Me.Pic14.Location = New System.Drawing.Point(102, 51)
        Me.Pic14.Name = "Pic14"
        Me.Pic14.Size = New System.Drawing.Size(20, 20)
        Me.Pic14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic14.TabIndex = 14
        Me.Pic14.TabStop = False
        '
        'Pic13
        '
        Me.Pic13.BackColor = System.Drawing.Color.Transparent
        Me.Pic13.Location = New System.Drawing.Point(102, 30)
        Me.Pic13.Name = "Pic13"
        Me.Pic13.Size = New System.Drawing.Size(20, 20)
        Me.Pic13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic13.TabIndex = 13
        Me.Pic13.TabStop = False
        '
        'Pic12
        '
        Me.Pic12.BackColor = System.Drawing.Color.Transparent
        Me.Pic12.Location = New System.Drawing.Point(56, 93)
        Me.Pic12.Name = "Pic12"
        Me.Pic12.Size = New System.Drawing.Size(20, 20)
        Me.Pic12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic12.TabIndex = 12
        Me.Pic12.TabStop = False
        '
        'Pic11
        '
        Me.Pic11.BackColor = System.Drawing.Color.Transparent
        Me.Pic11.Location = New System.Drawing.Point(56, 72)
        Me.Pic11.Name = "Pic11"
        Me.Pic11.Size = New System.Drawing.Size(20, 20)
        Me.Pic11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic11.TabIndex = 11
        Me.Pic11.TabStop = False
        '
        'Pic10
        '
        Me.Pic10.BackColor = System.Drawing.Color.Transparent
        Me.Pic10.Location = New System.Drawing.Point(56, 51)
        Me.Pic10.Name = "Pic10"
        Me.Pic10.Size = New System.Drawing.Size(20, 20)
        Me.Pic10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic10.TabIndex = 10
        Me.Pic10.TabStop = False
        '
        'Pic09
        '
        Me.Pic09.BackColor = System.Drawing.Color.Transparent
        Me.Pic09.Location = New System.Drawing.Point(56, 30)
        Me.Pic09.Name = "Pic09"
        Me.Pic09.Size = New System.Drawing.Size(20, 20)
        Me.Pic09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic09.TabIndex = 9
        Me.Pic09.TabStop = False
        '
        'Pic08
        '
        Me.Pic08.BackColor = System.Drawing.Color.Transparent
        Me.Pic08.Location = New System.Drawing.Point(35, 93)
        Me.Pic08.Name = "Pic08"
        Me.Pic08.Size = New System.Drawing.Size(20, 20)
        Me.Pic08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic08.TabIndex = 8
        Me.Pic08.TabStop = False
        '
        'Pic07
        '
        Me.Pic07.BackColor = System.Drawing.Color.Transparent
        Me.Pic07.Location = New System.Drawing.Point(35, 72)
        Me.Pic07.Name = "Pic07"
        Me.Pic07.Size = New System.Drawing.Size(20, 20)
        Me.Pic07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic07.TabIndex = 7
        Me.Pic07.TabStop = False
        '
        'Pic06
        '
        Me.Pic06.BackColor = System.Drawing.Color.Transparent
        Me.Pic06.Location = New System.Drawing.Point(35, 51)
        Me.Pic06.Name = "Pic06"
        Me.Pic06.Size = New System.Drawing.Size(20, 20)
        Me.Pic06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic06.TabIndex = 6
        Me.Pic06.TabStop = False
        '
        'Pic05
        '
        Me.Pic05.BackColor = System.Drawing.Color.Transparent
        Me.Pic05.Location = New System.Drawing.Point(35, 30)
        Me.Pic05.Name = "Pic05"
        Me.Pic05.Size = New System.Drawing.Size(20, 20)
        Me.Pic05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic05.TabIndex = 5
        Me.Pic05.TabStop = False
        '
        'Pic04
        '
        Me.Pic04.BackColor = System.Drawing.Color.Transparent
        Me.Pic04.Location = New System.Drawing.Point(14, 93)
        Me.Pic04.Name = "Pic04"
        Me.Pic04.Size = New System.Drawing.Size(20, 20)
        Me.Pic04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic04.TabIndex = 4
        Me.Pic04.TabStop = False
        '
        'Pic03
        '
        Me.Pic03.BackColor = System.Drawing.Color.Transparent
        Me.Pic03.Location = New System.Drawing.Point(14, 72)
        Me.Pic03.Name = "Pic03"
        Me.Pic03.Size = New System.Drawing.Size(20, 20)
        Me.Pic03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic03.TabIndex = 3
        Me.Pic03.TabStop = False
        '
        'Pic02
        '
        Me.Pic02.BackColor = System.Drawing.Color.Transparent
        Me.Pic02.Location = New System.Drawing.Point(14, 51)
        Me.Pic02.Name = "Pic02"
        Me.Pic02.Size = New System.Drawing.Size(20, 20)
        Me.Pic02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic02.TabIndex = 2
        Me.Pic02.TabStop = False
        '
        'Pic01
        '
        Me.Pic01.BackColor = System.Drawing.Color.Transparent
        Me.Pic01.Location = New System.Drawing.Point(14, 30)
        Me.Pic01.Name = "Pic01"
        Me.Pic01.Size = New System.Drawing.Size(20, 20)
        Me.Pic01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic01.TabIndex = 1
        Me.Pic01.TabStop = False
        '
        'LblNext
        '
        Me.LblNext.AutoSize = True
        Me.LblNext.ForeColor = System.Drawing.Color.Yellow
        Me.LblNext.Location = New System.Drawing.Point(10, 6)
        Me.LblNext.Name = "LblNext"
        Me.LblNext.Size = New System.Drawing.Size(152, 18)
        Me.LblNext.TabIndex = 0
        Me.LblNext.Text = "Piezas siguientes:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInicio, Me.MnuJuegos, Me.MnuOpciones, Me.MnuAyuda})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(384, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuInicio
        '
        Me.MnuInicio.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInicioJugar, Me.MnuInicioPClasico, Me.MnuInicioPLineas, Me.MnuInicioPNew, Me.MnuLinea1, Me.MnuInicioSalir})
        Me.MnuInicio.Name = "MnuInicio"
        Me.MnuInicio.Size = New System.Drawing.Size(61, 20)
        Me.MnuInicio.Text = "&Inicio"
        '
        'MnuInicioJugar
        '
        Me.MnuInicioJugar.Name = "MnuInicioJugar"
        Me.MnuInicioJugar.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MnuInicioJugar.Size = New System.Drawing.Size(235, 22)
        Me.MnuInicioJugar.Text = "Jugar"
        '
        'MnuInicioPClasico
        '
        Me.MnuInicioPClasico.Name = "MnuInicioPClasico"
        Me.MnuInicioPClasico.Size = New System.Drawing.Size(235, 22)
        Me.MnuInicioPClasico.Text = "Puntuaciones Clásico"
        '
        'MnuInicioPLineas
        '
        Me.MnuInicioPLineas.Name = "MnuInicioPLineas"
        Me.MnuInicioPLineas.Size = New System.Drawing.Size(235, 22)
        Me.MnuInicioPLineas.Text = "Puntuaciones Líneas"
        '
        'MnuInicioPNew
        '
        Me.MnuInicioPNew.Name = "MnuInicioPNew"
        Me.MnuInicioPNew.Size = New System.Drawing.Size(235, 22)
        Me.MnuInicioPNew.Text = "Puntuaciones New Piezas"
        '
        'MnuLinea1
        '
        Me.MnuLinea1.Name = "MnuLinea1"
        Me.MnuLinea1.Size = New System.Drawing.Size(232, 6)
        '
        'MnuInicioSalir
        '
        Me.MnuInicioSalir.Name = "MnuInicioSalir"
        Me.MnuInicioSalir.Size = New System.Drawing.Size(235, 22)
        Me.MnuInicioSalir.Text = "Salir"
        '
        'MnuJuegos
        '
        Me.MnuJuegos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJuegosClasico, Me.MnuJuegosLineas, Me.MnuJuegosNew, Me.MnuJuegosTodas})
        Me.MnuJuegos.Name = "MnuJuegos"
        Me.MnuJuegos.Size = New System.Drawing.Size(61, 20)
        Me.MnuJuegos.Text = "&Juegos"
        '
        'MnuJuegosClasico
        '
        Me.MnuJuegosClasico.Name = "MnuJuegosClasico"
        Me.MnuJuegosClasico.Size = New System.Drawing.Size(235, 22)
        Me.MnuJuegosClasico.Text = "Juego Clásico Tetris"
        '
        'MnuJuegosLineas
        '
        Me.MnuJuegosLineas.Checked = True
        Me.MnuJuegosLineas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuJuegosLineas.Name = "MnuJuegosLineas"
        Me.MnuJuegosLineas.Size = New System.Drawing.Size(235, 22)
        Me.MnuJuegosLineas.Text = "Juego Máximo Líneas"
        '
        'MnuJuegosNew
        '
        Me.MnuJuegosNew.Name = "MnuJuegosNew"
        Me.MnuJuegosNew.Size = New System.Drawing.Size(235, 22)
        Me.MnuJuegosNew.Text = "Juego Máximo New Piezas"
        '
        'MnuJuegosTodas
        '
        Me.MnuJuegosTodas.Name = "MnuJuegosTodas"
        Me.MnuJuegosTodas.Size = New System.Drawing.Size(235, 22)
        Me.MnuJuegosTodas.Text = "Juego Máximo Todas"
        '
        'MnuOpciones
        '
        Me.MnuOpciones.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOpcionesLT, Me.MnuOpcionesC, Me.MnuOpcionesFondo, Me.MnuOpcionesPiezas, Me.MnuLinea2, Me.MnuMusic, Me.MnuFX})
        Me.MnuOpciones.Name = "MnuOpciones"
        Me.MnuOpciones.Size = New System.Drawing.Size(75, 20)
        Me.MnuOpciones.Text = "&Opciones"
        '
        'MnuOpcionesLT
        '
        Me.MnuOpcionesLT.Checked = True
        Me.MnuOpcionesLT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuOpcionesLT.Name = "MnuOpcionesLT"
        Me.MnuOpcionesLT.Size = New System.Drawing.Size(242, 22)
        Me.MnuOpcionesLT.Text = "Visualizar línea Tablero"
        '
        'MnuOpcionesC
        '
        Me.MnuOpcionesC.Name = "MnuOpcionesC"
        Me.MnuOpcionesC.Size = New System.Drawing.Size(242, 22)
        Me.MnuOpcionesC.Text = "Visualizar cuadrícula"
        '
        'MnuOpcionesFondo
        '
        Me.MnuOpcionesFondo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuColor1, Me.MnuColor2, Me.MnuColor3, Me.MnuColor4, Me.MnuColor5, Me.MnuColor6})
        Me.MnuOpcionesFondo.Name = "MnuOpcionesFondo"
        Me.MnuOpcionesFondo.Size = New System.Drawing.Size(242, 22)
        Me.MnuOpcionesFondo.Text = "Color fondo Tablero"
        '
        'MnuColor1
        '
        Me.MnuColor1.Checked = True
        Me.MnuColor1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuColor1.Name = "MnuColor1"
        Me.MnuColor1.Size = New System.Drawing.Size(165, 22)
        Me.MnuColor1.Tag = "1"
        Me.MnuColor1.Text = "Negro"
        '
        'MnuColor2
        '
        Me.MnuColor2.Name = "MnuColor2"
        Me.MnuColor2.Size = New System.Drawing.Size(165, 22)
        Me.MnuColor2.Tag = "2"
        Me.MnuColor2.Text = "Gris"
        '
        'MnuColor3
        '
        Me.MnuColor3.Name = "MnuColor3"
        Me.MnuColor3.Size = New System.Drawing.Size(165, 22)
        Me.MnuColor3.Tag = "3"
        Me.MnuColor3.Text = "Marrón"
        '
        'MnuColor4
        '
        Me.MnuColor4.Name = "MnuColor4"
        Me.MnuColor4.Size = New System.Drawing.Size(165, 22)
        Me.MnuColor4.Tag = "4"
        Me.MnuColor4.Text = "Morado oscuro"
        '
        'MnuColor5
        '
        Me.MnuColor5.Name = "MnuColor5"
        Me.MnuColor5.Size = New System.Drawing.Size(165, 22)
        Me.MnuColor5.Tag = "5"
        Me.MnuColor5.Text = "Verdoso"
        '
        'MnuColor6
        '
        Me.MnuColor6.Name = "MnuColor6"
        Me.MnuColor6.Size = New System.Drawing.Size(165, 22)
        Me.MnuColor6.Tag = "6"
        Me.MnuColor6.Text = "Rosa"
        '
        'MnuOpcionesPiezas
        '
        Me.MnuOpcionesPiezas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuForma1, Me.MnuForma2, Me.MnuForma3, Me.MnuForma4, Me.MnuForma5})
        Me.MnuOpcionesPiezas.Name = "MnuOpcionesPiezas"
        Me.MnuOpcionesPiezas.Size = New System.Drawing.Size(242, 22)
        Me.MnuOpcionesPiezas.Text = "Forma de Piezas"
        '
        'MnuForma1
        '
        Me.MnuForma1.Checked = True
        Me.MnuForma1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuForma1.Name = "MnuForma1"
        Me.MnuForma1.Size = New System.Drawing.Size(151, 22)
        Me.MnuForma1.Text = "Cuadradas"
        '
        'MnuForma2
        '
        Me.MnuForma2.Name = "MnuForma2"
        Me.MnuForma2.Size = New System.Drawing.Size(151, 22)
        Me.MnuForma2.Text = "Cuadradas 2"
        '
        'MnuForma3
        '
        Me.MnuForma3.Name = "MnuForma3"
        Me.MnuForma3.Size = New System.Drawing.Size(151, 22)
        Me.MnuForma3.Text = "Redondas"
        '
        'MnuForma4
        '
        Me.MnuForma4.Name = "MnuForma4"
        Me.MnuForma4.Size = New System.Drawing.Size(151, 22)
        Me.MnuForma4.Text = "Botones"
        '
        'MnuForma5
        '
        Me.MnuForma5.Name = "MnuForma5"
        Me.MnuForma5.Size = New System.Drawing.Size(151, 22)
        Me.MnuForma5.Text = "LEGO"
        '
        'MnuLinea2
        '
        Me.MnuLinea2.Name = "MnuLinea2"
        Me.MnuLinea2.Size = New System.Drawing.Size(239, 6)
        '
        'MnuMusic
        '
        Me.MnuMusic.Checked = True
        Me.MnuMusic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuMusic.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBloque1, Me.MnuBloque2, Me.MnuBloque3})
        Me.MnuMusic.Name = "MnuMusic"
        Me.MnuMusic.Size = New System.Drawing.Size(242, 22)
        Me.MnuMusic.Text = "Sonido Música ON"
        '
        'MnuBloque1
        '
        Me.MnuBloque1.Checked = True
        Me.MnuBloque1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuBloque1.Name = "MnuBloque1"
        Me.MnuBloque1.Size = New System.Drawing.Size(130, 22)
        Me.MnuBloque1.Text = "Bloque 1"
        '
        'MnuBloque2
        '
        Me.MnuBloque2.Name = "MnuBloque2"
        Me.MnuBloque2.Size = New System.Drawing.Size(130, 22)
        Me.MnuBloque2.Text = "Bloque 2"
        '
        'MnuBloque3
        '
        Me.MnuBloque3.Name = "MnuBloque3"
        Me.MnuBloque3.Size = New System.Drawing.Size(130, 22)
        Me.MnuBloque3.Text = "Bloque 3"
        '
        'MnuFX
        '
        Me.MnuFX.Checked = True
        Me.MnuFX.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuFX.Name = "MnuFX"
        Me.MnuFX.Size = New System.Drawing.Size(242, 22)
        Me.MnuFX.Text = "Sonido FX   ON"
        '
        'MnuAyuda
        '
        Me.MnuAyuda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAyudaAutor, Me.MnuAyudaComo, Me.MnuAyudaTeclas, Me.MnuLinea3, Me.MnuAyudaVideo})
        Me.MnuAyuda.Name = "MnuAyuda"
        Me.MnuAyuda.Size = New System.Drawing.Size(54, 20)
        Me.MnuAyuda.Text = "&Ayuda"
        '
        'MnuAyudaAutor
        '
        Me.MnuAyudaAutor.Checked = True
        Me.MnuAyudaAutor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuAyudaAutor.Name = "MnuAyudaAutor"
        Me.MnuAyudaAutor.Size = New System.Drawing.Size(256, 22)
        Me.MnuAyudaAutor.Text = "Autor"
        '
        'MnuAyudaComo
        '
        Me.MnuAyudaComo.Name = "MnuAyudaComo"
        Me.MnuAyudaComo.Size = New System.Drawing.Size(256, 22)
        Me.MnuAyudaComo.Text = "Como jugar ..."
        '
        'MnuAyudaTeclas
        '
        Me.MnuAyudaTeclas.Name = "MnuAyudaTeclas"
        Me.MnuAyudaTeclas.Size = New System.Drawing.Size(256, 22)
        Me.MnuAyudaTeclas.Text = "Teclas ..."
        '
        'MnuLinea3
        '
        Me.MnuLinea3.Name = "MnuLinea3"
        Me.MnuLinea3.Size = New System.Drawing.Size(253, 6)
        '
        'MnuAyudaVideo
        '
        Me.MnuAyudaVideo.Name = "MnuAyudaVideo"
        Me.MnuAyudaVideo.Size = New System.Drawing.Size(256, 22)
        Me.MnuAyudaVideo.Text = "Presentación video YouTube"
        '
        'LblPuntosE
        '
        Me.LblPuntosE.AutoSize = True
        Me.LblPuntosE.BackColor = System.Drawing.Color.Transparent
        Me.LblPuntosE.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuntosE.ForeColor = System.Drawing.Color.Yellow
        Me.LblPuntosE.Location = New System.Drawing.Point(195, 32)
        Me.LblPuntosE.Name = "LblPuntosE"
        Me.LblPuntosE.Size = New System.Drawing.Size(64, 18)
        Me.LblPuntosE.TabIndex = 10
        Me.LblPuntosE.Text = "Puntos:"
        '
        'LblLineasE
        '
        Me.LblLineasE.AutoSize = True
        Me.LblLineasE.BackColor = System.Drawing.Color.Transparent
        Me.LblLineasE.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLineasE.ForeColor = System.Drawing.Color.Yellow
        Me.LblLineasE.Location = New System.Drawing.Point(195, 68)
        Me.LblLineasE.Name = "LblLineasE"
        Me.LblLineasE.Size = New System.Drawing.Size(64, 18)
        Me.LblLineasE.TabIndex = 11
        Me.LblLineasE.Text = "Líneas:"
        '
        'LblSpeedE
        '
        Me.LblSpeedE.AutoSize = True
        Me.LblSpeedE.BackColor = System.Drawing.Color.Transparent
        Me.LblSpeedE.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSpeedE.ForeColor = System.Drawing.Color.Yellow
        Me.LblSpeedE.Location = New System.Drawing.Point(195, 108)
        Me.LblSpeedE.Name = "LblSpeedE"
        Me.LblSpeedE.Size = New System.Drawing.Size(88, 18)
        Me.LblSpeedE.TabIndex = 12
        Me.LblSpeedE.Text = "Velocidad:"
        '
        'LblScreenE
        '
        Me.LblScreenE.AutoSize = True
        Me.LblScreenE.BackColor = System.Drawing.Color.Transparent
        Me.LblScreenE.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScreenE.ForeColor = System.Drawing.Color.Yellow
        Me.LblScreenE.Location = New System.Drawing.Point(195, 146)
        Me.LblScreenE.Name = "LblScreenE"
        Me.LblScreenE.Size = New System.Drawing.Size(80, 18)
        Me.LblScreenE.TabIndex = 13
        Me.LblScreenE.Text = "Pantalla:"
        '
        'LblPuntos
        '
        Me.LblPuntos.AutoSize = True
        Me.LblPuntos.BackColor = System.Drawing.Color.Transparent
        Me.LblPuntos.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuntos.ForeColor = System.Drawing.Color.Red
        Me.LblPuntos.Location = New System.Drawing.Point(248, 47)
        Me.LblPuntos.Name = "LblPuntos"
        Me.LblPuntos.Size = New System.Drawing.Size(50, 22)
        Me.LblPuntos.TabIndex = 14
        Me.LblPuntos.Text = "0000"
        '
        'LblLineas
        '
        Me.LblLineas.AutoSize = True
        Me.LblLineas.BackColor = System.Drawing.Color.Transparent
        Me.LblLineas.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLineas.ForeColor = System.Drawing.Color.Orange
        Me.LblLineas.Location = New System.Drawing.Point(248, 82)
        Me.LblLineas.Name = "LblLineas"
        Me.LblLineas.Size = New System.Drawing.Size(50, 22)
        Me.LblLineas.TabIndex = 15
        Me.LblLineas.Text = "0000"
        '
        'LblSpeed
        '
        Me.LblSpeed.AutoSize = True
        Me.LblSpeed.BackColor = System.Drawing.Color.Transparent
        Me.LblSpeed.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSpeed.ForeColor = System.Drawing.Color.Lime
        Me.LblSpeed.Location = New System.Drawing.Point(266, 125)
        Me.LblSpeed.Name = "LblSpeed"
        Me.LblSpeed.Size = New System.Drawing.Size(30, 22)
        Me.LblSpeed.TabIndex = 16
        Me.LblSpeed.Text = "00"
        '
        'LblScreen
        '
        Me.LblScreen.AutoSize = True
        Me.LblScreen.BackColor = System.Drawing.Color.Transparent
        Me.LblScreen.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScreen.ForeColor = System.Drawing.Color.Cyan
        Me.LblScreen.Location = New System.Drawing.Point(266, 160)
        Me.LblScreen.Name = "LblScreen"
        Me.LblScreen.Size = New System.Drawing.Size(30, 22)
        Me.LblScreen.TabIndex = 17
        Me.LblScreen.Text = "00"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.LblPos8)
        Me.Panel4.Controls.Add(Me.LblPos7)
        Me.Panel4.Controls.Add(Me.LblPos6)
        Me.Panel4.Controls.Add(Me.LblPos5)
        Me.Panel4.Controls.Add(Me.LblPos4)
        Me.Panel4.Controls.Add(Me.LblPos3)
        Me.Panel4.Controls.Add(Me.LblPos2)
        Me.Panel4.Controls.Add(Me.LblPos1)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(8, 287)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(301, 213)
        Me.Panel4.TabIndex = 18
        Me.Panel4.Visible = False
        '
        'LblPos8
        '
        Me.LblPos8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos8.Location = New System.Drawing.Point(7, 185)
        Me.LblPos8.Name = "LblPos8"
        Me.LblPos8.Size = New System.Drawing.Size(285, 22)
        Me.LblPos8.TabIndex = 11
        '
        'LblPos7
        '
        Me.LblPos7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos7.Location = New System.Drawing.Point(7, 161)
        Me.LblPos7.Name = "LblPos7"
        Me.LblPos7.Size = New System.Drawing.Size(285, 22)
        Me.LblPos7.TabIndex = 10
        '
        'LblPos6
        '
        Me.LblPos6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos6.Location = New System.Drawing.Point(7, 137)
        Me.LblPos6.Name = "LblPos6"
        Me.LblPos6.Size = New System.Drawing.Size(285, 22)
        Me.LblPos6.TabIndex = 9
        '
        'LblPos5
        '
        Me.LblPos5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos5.Location = New System.Drawing.Point(7, 113)
        Me.LblPos5.Name = "LblPos5"
        Me.LblPos5.Size = New System.Drawing.Size(285, 22)
        Me.LblPos5.TabIndex = 8
        '
        'LblPos4
        '
        Me.LblPos4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos4.Location = New System.Drawing.Point(7, 89)
        Me.LblPos4.Name = "LblPos4"
        Me.LblPos4.Size = New System.Drawing.Size(285, 22)
        Me.LblPos4.TabIndex = 7
        '
        'LblPos3
        '
        Me.LblPos3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos3.Location = New System.Drawing.Point(7, 65)
        Me.LblPos3.Name = "LblPos3"
        Me.LblPos3.Size = New System.Drawing.Size(285, 22)
        Me.LblPos3.TabIndex = 6
        '
        'LblPos2
        '
        Me.LblPos2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos2.Location = New System.Drawing.Point(7, 41)
        Me.LblPos2.Name = "LblPos2"
        Me.LblPos2.Size = New System.Drawing.Size(285, 22)
        Me.LblPos2.TabIndex = 5
        '
        'LblPos1
        '
        Me.LblPos1.BackColor = System.Drawing.Color.Black
        Me.LblPos1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos1.ForeColor = System.Drawing.Color.Yellow
        Me.LblPos1.Location = New System.Drawing.Point(7, 18)
        Me.LblPos1.Name = "LblPos1"
        Me.LblPos1.Size = New System.Drawing.Size(285, 22)
        Me.LblPos1.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(254, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "INI"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(159, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Velocidad"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(76, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Pantalla"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Puntos"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.LblNota)
        Me.Panel3.Controls.Add(Me.LblVersion2)
        Me.Panel3.Controls.Add(Me.LblVersion)
        Me.Panel3.Controls.Add(Me.LblFecha2)
        Me.Panel3.Controls.Add(Me.LblFecha)
        Me.Panel3.Controls.Add(Me.LblAutor2)
        Me.Panel3.Controls.Add(Me.LblAutor)
        Me.Panel3.Controls.Add(Me.PicTitulo)
        Me.Panel3.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.ForeColor = System.Drawing.Color.Yellow
        Me.Panel3.Location = New System.Drawing.Point(8, 287)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(301, 213)
        Me.Panel3.TabIndex = 19
        '
        'LblNota
        '
        Me.LblNota.AutoSize = True
        Me.LblNota.BackColor = System.Drawing.SystemColors.Control
        Me.LblNota.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNota.ForeColor = System.Drawing.Color.Black
        Me.LblNota.Location = New System.Drawing.Point(4, 159)
        Me.LblNota.Name = "LblNota"
        Me.LblNota.Size = New System.Drawing.Size(210, 45)
        Me.LblNota.TabIndex = 7
        Me.LblNota.Text = "Juego dedicado a mi preciosa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hija Marta. TE QUIERE tu pap" & _
    "i" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mi mayor colaboradora."
        '
        'LblVersion2
        '
        Me.LblVersion2.AutoSize = True
        Me.LblVersion2.Location = New System.Drawing.Point(78, 134)
        Me.LblVersion2.Name = "LblVersion2"
        Me.LblVersion2.Size = New System.Drawing.Size(40, 18)
        Me.LblVersion2.TabIndex = 6
        Me.LblVersion2.Text = "2.00"
        '
        'LblVersion
        '
        Me.LblVersion.AutoSize = True
        Me.LblVersion.ForeColor = System.Drawing.Color.Red
        Me.LblVersion.Location = New System.Drawing.Point(4, 134)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(72, 18)
        Me.LblVersion.TabIndex = 5
        Me.LblVersion.Text = "Versión:"
        '
        'LblFecha2
        '
        Me.LblFecha2.AutoSize = True
        Me.LblFecha2.Location = New System.Drawing.Point(66, 108)
        Me.LblFecha2.Name = "LblFecha2"
        Me.LblFecha2.Size = New System.Drawing.Size(128, 18)
        Me.LblFecha2.TabIndex = 4
        Me.LblFecha2.Text = "5 - Mayo - 2017"
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.ForeColor = System.Drawing.Color.Red
        Me.LblFecha.Location = New System.Drawing.Point(4, 108)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(56, 18)
        Me.LblFecha.TabIndex = 3
        Me.LblFecha.Text = "Fecha:"
        '
        'LblAutor2
        '
        Me.LblAutor2.AutoSize = True
        Me.LblAutor2.ForeColor = System.Drawing.Color.Yellow
        Me.LblAutor2.Location = New System.Drawing.Point(66, 85)
        Me.LblAutor2.Name = "LblAutor2"
        Me.LblAutor2.Size = New System.Drawing.Size(232, 18)
        Me.LblAutor2.TabIndex = 2
        Me.LblAutor2.Text = "Pedro Ruiz Ortega"
        '
        'LblAutor
        '
        Me.LblAutor.AutoSize = True
        Me.LblAutor.ForeColor = System.Drawing.Color.Red
        Me.LblAutor.Location = New System.Drawing.Point(4, 85)
        Me.LblAutor.Name = "LblAutor"
        Me.LblAutor.Size = New System.Drawing.Size(56, 18)
        Me.LblAutor.TabIndex = 1
        Me.LblAutor.Text = "Autor:"
        '
        'PicTitulo
        '
        Me.PicTitulo.Image = CType(resources.GetObject("PicTitulo.Image"), System.Drawing.Image)
        Me.PicTitulo.Location = New System.Drawing.Point(37, 1)
        Me.PicTitulo.Name = "PicTitulo"
        Me.PicTitulo.Size = New System.Drawing.Size(230, 80)
        Me.PicTitulo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitulo.TabIndex = 0
        Me.PicTitulo.TabStop = False
        '
        'ocxMPresenta
        '
        Me.ocxMPresenta.Enabled = True
        Me.ocxMPresenta.Location = New System.Drawing.Point(286, 234)
        Me.ocxMPresenta.Name = "ocxMPresenta"
        Me.ocxMPresenta.OcxState = CType(resources.GetObject("ocxMPresenta.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ocxMPresenta.Size = New System.Drawing.Size(59, 47)
        Me.ocxMPresenta.TabIndex = 20
        Me.ocxMPresenta.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.LblPos16)
        Me.Panel5.Controls.Add(Me.LblPos15)
        Me.Panel5.Controls.Add(Me.LblPos14)
        Me.Panel5.Controls.Add(Me.LblPos13)
        Me.Panel5.Controls.Add(Me.LblPos12)
        Me.Panel5.Controls.Add(Me.LblPos11)
        Me.Panel5.Controls.Add(Me.LblPos10)
        Me.Panel5.Controls.Add(Me.LblPos9)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(8, 287)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(301, 213)
        Me.Panel5.TabIndex = 21
        Me.Panel5.Visible = False
        '
        'LblPos16
        '
        Me.LblPos16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos16.Location = New System.Drawing.Point(7, 185)
        Me.LblPos16.Name = "LblPos16"
        Me.LblPos16.Size = New System.Drawing.Size(285, 22)
        Me.LblPos16.TabIndex = 11
        '
        'LblPos15
        '
        Me.LblPos15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos15.Location = New System.Drawing.Point(7, 161)
        Me.LblPos15.Name = "LblPos15"
        Me.LblPos15.Size = New System.Drawing.Size(285, 22)
        Me.LblPos15.TabIndex = 10
        '
        'LblPos14
        '
        Me.LblPos14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos14.Location = New System.Drawing.Point(7, 137)
        Me.LblPos14.Name = "LblPos14"
        Me.LblPos14.Size = New System.Drawing.Size(285, 22)
        Me.LblPos14.TabIndex = 9
        '
        'LblPos13
        '
        Me.LblPos13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos13.Location = New System.Drawing.Point(7, 113)
        Me.LblPos13.Name = "LblPos13"
        Me.LblPos13.Size = New System.Drawing.Size(285, 22)
        Me.LblPos13.TabIndex = 8
        '
        'LblPos12
        '
        Me.LblPos12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos12.Location = New System.Drawing.Point(7, 89)
        Me.LblPos12.Name = "LblPos12"
        Me.LblPos12.Size = New System.Drawing.Size(285, 22)
        Me.LblPos12.TabIndex = 7
        '
        'LblPos11
        '
        Me.LblPos11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos11.Location = New System.Drawing.Point(7, 65)
        Me.LblPos11.Name = "LblPos11"
        Me.LblPos11.Size = New System.Drawing.Size(285, 22)
        Me.LblPos11.TabIndex = 6
        '
        'LblPos10
        '
        Me.LblPos10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos10.Location = New System.Drawing.Point(7, 41)
        Me.LblPos10.Name = "LblPos10"
        Me.LblPos10.Size = New System.Drawing.Size(285, 22)
        Me.LblPos10.TabIndex = 5
        '
        'LblPos9
        '
        Me.LblPos9.BackColor = System.Drawing.Color.Black
        Me.LblPos9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos9.ForeColor = System.Drawing.Color.White
        Me.LblPos9.Location = New System.Drawing.Point(7, 18)
        Me.LblPos9.Name = "LblPos9"
        Me.LblPos9.Size = New System.Drawing.Size(285, 22)
        Me.LblPos9.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(254, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 18)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "INI"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(159, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 18)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Velocidad"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(81, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 18)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Líneas"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(7, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 18)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Puntos"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.LblPos24)
        Me.Panel6.Controls.Add(Me.LblPos23)
        Me.Panel6.Controls.Add(Me.LblPos22)
        Me.Panel6.Controls.Add(Me.LblPos21)
        Me.Panel6.Controls.Add(Me.LblPos20)
        Me.Panel6.Controls.Add(Me.LblPos19)
        Me.Panel6.Controls.Add(Me.LblPos18)
        Me.Panel6.Controls.Add(Me.LblPos17)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(8, 287)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(301, 213)
        Me.Panel6.TabIndex = 22
        Me.Panel6.Visible = False
        '
        'LblPos24
        '
        Me.LblPos24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos24.Location = New System.Drawing.Point(7, 185)
        Me.LblPos24.Name = "LblPos24"
        Me.LblPos24.Size = New System.Drawing.Size(285, 22)
        Me.LblPos24.TabIndex = 11
        '
        'LblPos23
        '
        Me.LblPos23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos23.Location = New System.Drawing.Point(7, 161)
        Me.LblPos23.Name = "LblPos23"
        Me.LblPos23.Size = New System.Drawing.Size(285, 22)
        Me.LblPos23.TabIndex = 10
        '
        'LblPos22
        '
        Me.LblPos22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos22.Location = New System.Drawing.Point(7, 137)
        Me.LblPos22.Name = "LblPos22"
        Me.LblPos22.Size = New System.Drawing.Size(285, 22)
        Me.LblPos22.TabIndex = 9
        '
        'LblPos21
        '
        Me.LblPos21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos21.Location = New System.Drawing.Point(7, 113)
        Me.LblPos21.Name = "LblPos21"
        Me.LblPos21.Size = New System.Drawing.Size(285, 22)
        Me.LblPos21.TabIndex = 8
        '
        'LblPos20
        '
        Me.LblPos20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos20.Location = New System.Drawing.Point(7, 89)
        Me.LblPos20.Name = "LblPos20"
        Me.LblPos20.Size = New System.Drawing.Size(285, 22)
        Me.LblPos20.TabIndex = 7
        '
        'LblPos19
        '
        Me.LblPos19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos19.Location = New System.Drawing.Point(7, 65)
        Me.LblPos19.Name = "LblPos19"
        Me.LblPos19.Size = New System.Drawing.Size(285, 22)
        Me.LblPos19.TabIndex = 6
        '
        'LblPos18
        '
        Me.LblPos18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos18.Location = New System.Drawing.Point(7, 41)
        Me.LblPos18.Name = "LblPos18"
        Me.LblPos18.Size = New System.Drawing.Size(285, 22)
        Me.LblPos18.TabIndex = 5
        '
        'LblPos17
        '
        Me.LblPos17.BackColor = System.Drawing.Color.Black
        Me.LblPos17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPos17.ForeColor = System.Drawing.Color.Cyan
        Me.LblPos17.Location = New System.Drawing.Point(7, 18)
        Me.LblPos17.Name = "LblPos17"
        Me.LblPos17.Size = New System.Drawing.Size(285, 22)
        Me.LblPos17.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(254, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 18)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "INI"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(159, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 18)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Velocidad"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(81, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 18)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Líneas"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(7, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 18)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Puntos"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(384, 500)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.ocxMPresenta)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.LblScreen)
        Me.Controls.Add(Me.LblSpeed)
        Me.Controls.Add(Me.LblLineas)
        Me.Controls.Add(Me.LblPuntos)
        Me.Controls.Add(Me.LblScreenE)
        Me.Controls.Add(Me.LblSpeedE)
        Me.Controls.Add(Me.LblLineasE)
        Me.Controls.Add(Me.LblPuntosE)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "CreaTetris   ver. 2.0"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NudTam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudFila, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudColu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Pic24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PicTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ocxMPresenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents NudTam As System.Windows.Forms.NumericUpDown
    Friend WithEvents NudFila As System.Windows.Forms.NumericUpDown
    Friend WithEvents NudColu As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblTam As System.Windows.Forms.Label
    Friend WithEvents LblFila As System.Windows.Forms.Label
    Friend WithEvents LblColu As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblNext As System.Windows.Forms.Label
    Friend WithEvents Pic01 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic12 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic11 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic10 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic09 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic08 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic07 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic06 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic05 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic04 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic03 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic02 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic24 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic23 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic22 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic21 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic20 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic19 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic18 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic17 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic16 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic15 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic14 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic13 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuInicio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJuegos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuOpciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAyuda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInicioJugar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInicioPClasico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInicioPLineas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInicioPNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLinea1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuInicioSalir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJuegosClasico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJuegosLineas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJuegosNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJuegosTodas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuOpcionesLT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuOpcionesC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuOpcionesFondo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuColor1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuColor2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuColor3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuOpcionesPiezas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuForma1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuForma2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuForma3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLinea2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuMusic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBloque1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBloque2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBloque3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAyudaComo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAyudaTeclas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLinea3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAyudaVideo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblPuntosE As System.Windows.Forms.Label
    Friend WithEvents LblLineasE As System.Windows.Forms.Label
    Friend WithEvents LblSpeedE As System.Windows.Forms.Label
    Friend WithEvents LblScreenE As System.Windows.Forms.Label
    Friend WithEvents LblPuntos As System.Windows.Forms.Label
    Friend WithEvents LblLineas As System.Windows.Forms.Label
    Friend WithEvents LblSpeed As System.Windows.Forms.Label
    Friend WithEvents LblScreen As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LblPos8 As System.Windows.Forms.Label
    Friend WithEvents LblPos7 As System.Windows.Forms.Label
    Friend WithEvents LblPos6 As System.Windows.Forms.Label
    Friend WithEvents LblPos5 As System.Windows.Forms.Label
    Friend WithEvents LblPos4 As System.Windows.Forms.Label
    Friend WithEvents LblPos3 As System.Windows.Forms.Label
    Friend WithEvents LblPos2 As System.Windows.Forms.Label
    Friend WithEvents LblPos1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MnuAyudaAutor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblNota As System.Windows.Forms.Label
    Friend WithEvents LblVersion2 As System.Windows.Forms.Label
    Friend WithEvents LblVersion As System.Windows.Forms.Label
    Friend WithEvents LblFecha2 As System.Windows.Forms.Label
    Friend WithEvents LblFecha As System.Windows.Forms.Label
    Friend WithEvents LblAutor2 As System.Windows.Forms.Label
    Friend WithEvents LblAutor As System.Windows.Forms.Label
    Friend WithEvents PicTitulo As System.Windows.Forms.PictureBox
    Friend WithEvents MnuColor4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuColor5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuColor6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ocxMPresenta As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents MnuForma4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LblPos16 As System.Windows.Forms.Label
    Friend WithEvents LblPos15 As System.Windows.Forms.Label
    Friend WithEvents LblPos14 As System.Windows.Forms.Label
    Friend WithEvents LblPos13 As System.Windows.Forms.Label
    Friend WithEvents LblPos12 As System.Windows.Forms.Label
    Friend WithEvents LblPos11 As System.Windows.Forms.Label
    Friend WithEvents LblPos10 As System.Windows.Forms.Label
    Friend WithEvents LblPos9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LblPos24 As System.Windows.Forms.Label
    Friend WithEvents LblPos23 As System.Windows.Forms.Label
    Friend WithEvents LblPos22 As System.Windows.Forms.Label
    Friend WithEvents LblPos21 As System.Windows.Forms.Label
    Friend WithEvents LblPos20 As System.Windows.Forms.Label
    Friend WithEvents LblPos19 As System.Windows.Forms.Label
    Friend WithEvents LblPos18 As System.Windows.Forms.Label
    Friend WithEvents LblPos17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MnuForma5 As System.Windows.Forms.ToolStripMenuItem

End Class
