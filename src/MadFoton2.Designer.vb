<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MadFoton2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MadFoton2))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Textmp = New System.Windows.Forms.TextBox()
        Me.Textpp = New System.Windows.Forms.TextBox()
        Me.Buttonbp = New System.Windows.Forms.Button()
        Me.Pmover = New System.Windows.Forms.Button()
        Me.MoverPos = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MoverHAt = New System.Windows.Forms.CheckBox()
        Me.MoverHAd = New System.Windows.Forms.CheckBox()
        Me.Velocidad = New System.Windows.Forms.Label()
        Me.Salir = New System.Windows.Forms.Button()
        Me.TxtDatosRecibidos = New System.Windows.Forms.TextBox()
        Me.LblDatosrecibidos = New System.Windows.Forms.Label()
        Me.CboPuertos = New System.Windows.Forms.ComboBox()
        Me.BtnConectar = New System.Windows.Forms.Button()
        Me.BtnBuscarPuertos = New System.Windows.Forms.Button()
        Me.SpPuertos = New System.IO.Ports.SerialPort(Me.components)
        Me.LabelV = New System.Windows.Forms.Label()
        Me.LED = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.ComboDisparo = New System.Windows.Forms.ComboBox()
        Me.ComboTecla = New System.Windows.Forms.ComboBox()
        Me.Labelmd = New System.Windows.Forms.Label()
        Me.labelTecla = New System.Windows.Forms.Label()
        Me.Checktf = New System.Windows.Forms.CheckBox()
        Me.Checkesp = New System.Windows.Forms.CheckBox()
        Me.Labelted = New System.Windows.Forms.Label()
        Me.Textted = New System.Windows.Forms.TextBox()
        Me.Labelret = New System.Windows.Forms.Label()
        Me.Labetpf = New System.Windows.Forms.Label()
        Me.Labeltaf = New System.Windows.Forms.Label()
        Me.Texttpf = New System.Windows.Forms.TextBox()
        Me.Texttaf = New System.Windows.Forms.TextBox()
        Me.Labelfr = New System.Windows.Forms.Label()
        Me.TextBoxfr = New System.Windows.Forms.TextBox()
        Me.Buttonbfr = New System.Windows.Forms.Button()
        Me.TextNP = New System.Windows.Forms.TextBox()
        Me.Abortar = New System.Windows.Forms.Button()
        Me.Procesar = New System.Windows.Forms.Button()
        Me.Labelf360 = New System.Windows.Forms.Label()
        Me.Labepm = New System.Windows.Forms.Label()
        Me.CheckHAt = New System.Windows.Forms.CheckBox()
        Me.CheckHAd = New System.Windows.Forms.CheckBox()
        Me.GroupBoxV = New System.Windows.Forms.GroupBox()
        Me.TextmmP = New System.Windows.Forms.TextBox()
        Me.ButtonS = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelResto = New System.Windows.Forms.Label()
        Me.TextDT = New System.Windows.Forms.TextBox()
        Me.TrackBarV = New System.Windows.Forms.TrackBar()
        Me.TextDmm = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelNR = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Textnft = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Ayuda = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.porcentaje = New System.Windows.Forms.Label()
        Me.BSaCa = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxV.SuspendLayout()
        CType(Me.TrackBarV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(245, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 16)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Motor ON/OFF"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Textmp)
        Me.GroupBox1.Controls.Add(Me.Textpp)
        Me.GroupBox1.Controls.Add(Me.Buttonbp)
        Me.GroupBox1.Controls.Add(Me.Pmover)
        Me.GroupBox1.Controls.Add(Me.MoverPos)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.MoverHAt)
        Me.GroupBox1.Controls.Add(Me.MoverHAd)
        Me.GroupBox1.Location = New System.Drawing.Point(30, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(332, 153)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Posicionar"
        '
        'Textmp
        '
        Me.Textmp.Location = New System.Drawing.Point(93, 56)
        Me.Textmp.MaxLength = 6
        Me.Textmp.Name = "Textmp"
        Me.Textmp.Size = New System.Drawing.Size(45, 22)
        Me.Textmp.TabIndex = 14
        Me.Textmp.Text = "0"
        Me.Textmp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Textpp
        '
        Me.Textpp.Location = New System.Drawing.Point(218, 56)
        Me.Textpp.MaxLength = 6
        Me.Textpp.Name = "Textpp"
        Me.Textpp.Size = New System.Drawing.Size(43, 22)
        Me.Textpp.TabIndex = 15
        Me.Textpp.Text = "0"
        Me.Textpp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Buttonbp
        '
        Me.Buttonbp.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Buttonbp.Location = New System.Drawing.Point(274, 53)
        Me.Buttonbp.Name = "Buttonbp"
        Me.Buttonbp.Size = New System.Drawing.Size(19, 25)
        Me.Buttonbp.TabIndex = 16
        Me.Buttonbp.Text = "x"
        Me.Buttonbp.UseVisualStyleBackColor = False
        '
        'Pmover
        '
        Me.Pmover.BackColor = System.Drawing.Color.Red
        Me.Pmover.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pmover.Location = New System.Drawing.Point(195, 102)
        Me.Pmover.Name = "Pmover"
        Me.Pmover.Size = New System.Drawing.Size(98, 30)
        Me.Pmover.TabIndex = 18
        Me.Pmover.Text = "Parar"
        Me.Pmover.UseVisualStyleBackColor = False
        '
        'MoverPos
        '
        Me.MoverPos.BackColor = System.Drawing.Color.Lime
        Me.MoverPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MoverPos.Location = New System.Drawing.Point(26, 104)
        Me.MoverPos.Name = "MoverPos"
        Me.MoverPos.Size = New System.Drawing.Size(99, 30)
        Me.MoverPos.TabIndex = 17
        Me.MoverPos.Text = "Mover"
        Me.MoverPos.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(152, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Posición"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Nº Pasos"
        '
        'MoverHAt
        '
        Me.MoverHAt.AutoSize = True
        Me.MoverHAt.Location = New System.Drawing.Point(188, 32)
        Me.MoverHAt.Name = "MoverHAt"
        Me.MoverHAt.Size = New System.Drawing.Size(97, 20)
        Me.MoverHAt.TabIndex = 13
        Me.MoverHAt.Text = "Hacia Atras"
        Me.MoverHAt.UseVisualStyleBackColor = True
        '
        'MoverHAd
        '
        Me.MoverHAd.AutoSize = True
        Me.MoverHAd.Checked = True
        Me.MoverHAd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MoverHAd.Location = New System.Drawing.Point(26, 32)
        Me.MoverHAd.Name = "MoverHAd"
        Me.MoverHAd.Size = New System.Drawing.Size(120, 20)
        Me.MoverHAd.TabIndex = 12
        Me.MoverHAd.Text = "Hacia Adelante"
        Me.MoverHAd.UseVisualStyleBackColor = True
        '
        'Velocidad
        '
        Me.Velocidad.AutoSize = True
        Me.Velocidad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Velocidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Velocidad.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Velocidad.Location = New System.Drawing.Point(33, 175)
        Me.Velocidad.Name = "Velocidad"
        Me.Velocidad.Size = New System.Drawing.Size(72, 18)
        Me.Velocidad.TabIndex = 21
        Me.Velocidad.Text = "Velocidad"
        '
        'Salir
        '
        Me.Salir.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Salir.Location = New System.Drawing.Point(781, 481)
        Me.Salir.Name = "Salir"
        Me.Salir.Size = New System.Drawing.Size(96, 46)
        Me.Salir.TabIndex = 34
        Me.Salir.Text = "Salir"
        Me.Salir.UseVisualStyleBackColor = False
        '
        'TxtDatosRecibidos
        '
        Me.TxtDatosRecibidos.Enabled = False
        Me.TxtDatosRecibidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDatosRecibidos.Location = New System.Drawing.Point(600, 45)
        Me.TxtDatosRecibidos.Name = "TxtDatosRecibidos"
        Me.TxtDatosRecibidos.Size = New System.Drawing.Size(257, 29)
        Me.TxtDatosRecibidos.TabIndex = 55
        '
        'LblDatosrecibidos
        '
        Me.LblDatosrecibidos.AutoSize = True
        Me.LblDatosrecibidos.BackColor = System.Drawing.Color.Transparent
        Me.LblDatosrecibidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDatosrecibidos.Location = New System.Drawing.Point(488, 54)
        Me.LblDatosrecibidos.Name = "LblDatosrecibidos"
        Me.LblDatosrecibidos.Size = New System.Drawing.Size(112, 15)
        Me.LblDatosrecibidos.TabIndex = 29
        Me.LblDatosrecibidos.Text = "Datos Recibidos"
        '
        'CboPuertos
        '
        Me.CboPuertos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPuertos.FormattingEnabled = True
        Me.CboPuertos.Location = New System.Drawing.Point(167, 50)
        Me.CboPuertos.Name = "CboPuertos"
        Me.CboPuertos.Size = New System.Drawing.Size(120, 25)
        Me.CboPuertos.TabIndex = 2
        '
        'BtnConectar
        '
        Me.BtnConectar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnConectar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConectar.Location = New System.Drawing.Point(306, 46)
        Me.BtnConectar.Name = "BtnConectar"
        Me.BtnConectar.Size = New System.Drawing.Size(102, 31)
        Me.BtnConectar.TabIndex = 3
        Me.BtnConectar.Text = "Conectar"
        Me.BtnConectar.UseVisualStyleBackColor = False
        '
        'BtnBuscarPuertos
        '
        Me.BtnBuscarPuertos.AutoSize = True
        Me.BtnBuscarPuertos.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnBuscarPuertos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscarPuertos.Location = New System.Drawing.Point(36, 46)
        Me.BtnBuscarPuertos.Name = "BtnBuscarPuertos"
        Me.BtnBuscarPuertos.Size = New System.Drawing.Size(114, 31)
        Me.BtnBuscarPuertos.TabIndex = 1
        Me.BtnBuscarPuertos.Text = "Buscar Puertos"
        Me.BtnBuscarPuertos.UseVisualStyleBackColor = False
        '
        'LabelV
        '
        Me.LabelV.AutoSize = True
        Me.LabelV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelV.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelV.Location = New System.Drawing.Point(159, 175)
        Me.LabelV.Name = "LabelV"
        Me.LabelV.Size = New System.Drawing.Size(17, 18)
        Me.LabelV.TabIndex = 38
        Me.LabelV.Text = "1"
        '
        'LED
        '
        Me.LED.BackColor = System.Drawing.Color.OrangeRed
        Me.LED.BorderWidth = 5
        Me.LED.FillColor = System.Drawing.Color.Red
        Me.LED.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.ForwardDiagonal
        Me.LED.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.LED.Location = New System.Drawing.Point(267, 163)
        Me.LED.Name = "LED"
        Me.LED.Size = New System.Drawing.Size(49, 49)
        '
        'ComboDisparo
        '
        Me.ComboDisparo.DisplayMember = "0"
        Me.ComboDisparo.FormattingEnabled = True
        Me.ComboDisparo.Items.AddRange(New Object() {"Programa (Tecla)", "Disparador"})
        Me.ComboDisparo.Location = New System.Drawing.Point(131, 116)
        Me.ComboDisparo.Name = "ComboDisparo"
        Me.ComboDisparo.Size = New System.Drawing.Size(137, 24)
        Me.ComboDisparo.TabIndex = 21
        Me.ComboDisparo.Tag = ""
        Me.ComboDisparo.ValueMember = "0"
        '
        'ComboTecla
        '
        Me.ComboTecla.FormattingEnabled = True
        Me.ComboTecla.Items.AddRange(New Object() {"F6", "F7", "F8", "F9", "F10", "F11", "F12"})
        Me.ComboTecla.Location = New System.Drawing.Point(131, 157)
        Me.ComboTecla.Name = "ComboTecla"
        Me.ComboTecla.Size = New System.Drawing.Size(137, 24)
        Me.ComboTecla.TabIndex = 22
        '
        'Labelmd
        '
        Me.Labelmd.AutoSize = True
        Me.Labelmd.Location = New System.Drawing.Point(18, 123)
        Me.Labelmd.Name = "Labelmd"
        Me.Labelmd.Size = New System.Drawing.Size(113, 16)
        Me.Labelmd.TabIndex = 43
        Me.Labelmd.Text = "Modo de Disparo"
        '
        'labelTecla
        '
        Me.labelTecla.AutoSize = True
        Me.labelTecla.Location = New System.Drawing.Point(18, 160)
        Me.labelTecla.Name = "labelTecla"
        Me.labelTecla.Size = New System.Drawing.Size(43, 16)
        Me.labelTecla.TabIndex = 44
        Me.labelTecla.Text = "Tecla"
        '
        'Checktf
        '
        Me.Checktf.AutoSize = True
        Me.Checktf.Checked = True
        Me.Checktf.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checktf.Location = New System.Drawing.Point(63, 29)
        Me.Checktf.Name = "Checktf"
        Me.Checktf.Size = New System.Drawing.Size(104, 20)
        Me.Checktf.TabIndex = 19
        Me.Checktf.Text = "Tomar Fotos"
        Me.Checktf.UseVisualStyleBackColor = True
        '
        'Checkesp
        '
        Me.Checkesp.AutoSize = True
        Me.Checkesp.Checked = True
        Me.Checkesp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checkesp.Location = New System.Drawing.Point(131, 150)
        Me.Checkesp.Name = "Checkesp"
        Me.Checkesp.Size = New System.Drawing.Size(137, 20)
        Me.Checkesp.TabIndex = 23
        Me.Checkesp.Text = "Espejo Levantado"
        Me.Checkesp.UseVisualStyleBackColor = True
        Me.Checkesp.Visible = False
        '
        'Labelted
        '
        Me.Labelted.AutoSize = True
        Me.Labelted.Location = New System.Drawing.Point(18, 184)
        Me.Labelted.Name = "Labelted"
        Me.Labelted.Size = New System.Drawing.Size(153, 16)
        Me.Labelted.TabIndex = 47
        Me.Labelted.Text = "Tiempo Espejo/Disparo"
        Me.Labelted.Visible = False
        '
        'Textted
        '
        Me.Textted.Location = New System.Drawing.Point(242, 181)
        Me.Textted.MaxLength = 2
        Me.Textted.Name = "Textted"
        Me.Textted.Size = New System.Drawing.Size(26, 22)
        Me.Textted.TabIndex = 24
        Me.Textted.Text = "1"
        Me.Textted.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textted.Visible = False
        '
        'Labelret
        '
        Me.Labelret.AutoSize = True
        Me.Labelret.Location = New System.Drawing.Point(18, 245)
        Me.Labelret.Name = "Labelret"
        Me.Labelret.Size = New System.Drawing.Size(84, 16)
        Me.Labelret.TabIndex = 49
        Me.Labelret.Text = "Retardos (S)"
        '
        'Labetpf
        '
        Me.Labetpf.AutoSize = True
        Me.Labetpf.Location = New System.Drawing.Point(134, 217)
        Me.Labetpf.Name = "Labetpf"
        Me.Labetpf.Size = New System.Drawing.Size(43, 16)
        Me.Labetpf.TabIndex = 50
        Me.Labetpf.Text = "T.P.F."
        '
        'Labeltaf
        '
        Me.Labeltaf.AutoSize = True
        Me.Labeltaf.Location = New System.Drawing.Point(239, 219)
        Me.Labeltaf.Name = "Labeltaf"
        Me.Labeltaf.Size = New System.Drawing.Size(43, 16)
        Me.Labeltaf.TabIndex = 51
        Me.Labeltaf.Text = "T.A.F."
        '
        'Texttpf
        '
        Me.Texttpf.Location = New System.Drawing.Point(137, 238)
        Me.Texttpf.MaxLength = 2
        Me.Texttpf.Name = "Texttpf"
        Me.Texttpf.Size = New System.Drawing.Size(27, 22)
        Me.Texttpf.TabIndex = 25
        Me.Texttpf.Text = "1"
        Me.Texttpf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Texttaf
        '
        Me.Texttaf.Location = New System.Drawing.Point(242, 240)
        Me.Texttaf.MaxLength = 2
        Me.Texttaf.Name = "Texttaf"
        Me.Texttaf.Size = New System.Drawing.Size(28, 22)
        Me.Texttaf.TabIndex = 26
        Me.Texttaf.Text = "4"
        Me.Texttaf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Labelfr
        '
        Me.Labelfr.AutoSize = True
        Me.Labelfr.BackColor = System.Drawing.Color.Transparent
        Me.Labelfr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelfr.Location = New System.Drawing.Point(776, 225)
        Me.Labelfr.Name = "Labelfr"
        Me.Labelfr.Size = New System.Drawing.Size(114, 16)
        Me.Labelfr.TabIndex = 54
        Me.Labelfr.Text = "Fotos Realizadas"
        '
        'TextBoxfr
        '
        Me.TextBoxfr.Location = New System.Drawing.Point(790, 251)
        Me.TextBoxfr.MaxLength = 2
        Me.TextBoxfr.Name = "TextBoxfr"
        Me.TextBoxfr.ReadOnly = True
        Me.TextBoxfr.Size = New System.Drawing.Size(33, 20)
        Me.TextBoxfr.TabIndex = 55
        Me.TextBoxfr.Text = "0"
        Me.TextBoxfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Buttonbfr
        '
        Me.Buttonbfr.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Buttonbfr.Location = New System.Drawing.Point(844, 248)
        Me.Buttonbfr.Name = "Buttonbfr"
        Me.Buttonbfr.Size = New System.Drawing.Size(21, 25)
        Me.Buttonbfr.TabIndex = 27
        Me.Buttonbfr.Text = "x"
        Me.Buttonbfr.UseVisualStyleBackColor = False
        '
        'TextNP
        '
        Me.TextNP.Location = New System.Drawing.Point(131, 57)
        Me.TextNP.MaxLength = 6
        Me.TextNP.Name = "TextNP"
        Me.TextNP.Size = New System.Drawing.Size(52, 22)
        Me.TextNP.TabIndex = 6
        Me.TextNP.Text = "0"
        Me.TextNP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Abortar
        '
        Me.Abortar.BackColor = System.Drawing.Color.Red
        Me.Abortar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Abortar.Location = New System.Drawing.Point(780, 354)
        Me.Abortar.Name = "Abortar"
        Me.Abortar.Size = New System.Drawing.Size(96, 47)
        Me.Abortar.TabIndex = 33
        Me.Abortar.Text = "Abortar"
        Me.Abortar.UseVisualStyleBackColor = False
        '
        'Procesar
        '
        Me.Procesar.BackColor = System.Drawing.Color.Lime
        Me.Procesar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Procesar.Location = New System.Drawing.Point(779, 291)
        Me.Procesar.Name = "Procesar"
        Me.Procesar.Size = New System.Drawing.Size(96, 45)
        Me.Procesar.TabIndex = 32
        Me.Procesar.Text = "Procesar"
        Me.Procesar.UseVisualStyleBackColor = False
        '
        'Labelf360
        '
        Me.Labelf360.AutoSize = True
        Me.Labelf360.Location = New System.Drawing.Point(207, 61)
        Me.Labelf360.Name = "Labelf360"
        Me.Labelf360.Size = New System.Drawing.Size(88, 16)
        Me.Labelf360.TabIndex = 60
        Me.Labelf360.Text = "mm por Paso"
        '
        'Labepm
        '
        Me.Labepm.AutoSize = True
        Me.Labepm.Location = New System.Drawing.Point(30, 61)
        Me.Labepm.Name = "Labepm"
        Me.Labepm.Size = New System.Drawing.Size(84, 16)
        Me.Labepm.TabIndex = 59
        Me.Labepm.Text = "Nº de Pasos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'CheckHAt
        '
        Me.CheckHAt.AutoSize = True
        Me.CheckHAt.Location = New System.Drawing.Point(275, 31)
        Me.CheckHAt.Name = "CheckHAt"
        Me.CheckHAt.Size = New System.Drawing.Size(97, 20)
        Me.CheckHAt.TabIndex = 5
        Me.CheckHAt.Text = "Hacia Atras" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CheckHAt.UseVisualStyleBackColor = True
        '
        'CheckHAd
        '
        Me.CheckHAd.AutoSize = True
        Me.CheckHAd.Checked = True
        Me.CheckHAd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckHAd.Location = New System.Drawing.Point(33, 31)
        Me.CheckHAd.Name = "CheckHAd"
        Me.CheckHAd.Size = New System.Drawing.Size(120, 20)
        Me.CheckHAd.TabIndex = 4
        Me.CheckHAd.Text = "Hacia Adelante"
        Me.CheckHAd.UseVisualStyleBackColor = True
        '
        'GroupBoxV
        '
        Me.GroupBoxV.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxV.Controls.Add(Me.TextmmP)
        Me.GroupBoxV.Controls.Add(Me.CheckHAd)
        Me.GroupBoxV.Controls.Add(Me.ButtonS)
        Me.GroupBoxV.Controls.Add(Me.Label7)
        Me.GroupBoxV.Controls.Add(Me.LabelResto)
        Me.GroupBoxV.Controls.Add(Me.TextDT)
        Me.GroupBoxV.Controls.Add(Me.TrackBarV)
        Me.GroupBoxV.Controls.Add(Me.TextDmm)
        Me.GroupBoxV.Controls.Add(Me.Label5)
        Me.GroupBoxV.Controls.Add(Me.TextNP)
        Me.GroupBoxV.Controls.Add(Me.Label4)
        Me.GroupBoxV.Controls.Add(Me.Labelf360)
        Me.GroupBoxV.Controls.Add(Me.Labepm)
        Me.GroupBoxV.Controls.Add(Me.CheckHAt)
        Me.GroupBoxV.Controls.Add(Me.LabelV)
        Me.GroupBoxV.Controls.Add(Me.Velocidad)
        Me.GroupBoxV.Controls.Add(Me.GroupBox1)
        Me.GroupBoxV.Controls.Add(Me.ShapeContainer2)
        Me.GroupBoxV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxV.Location = New System.Drawing.Point(36, 106)
        Me.GroupBoxV.Name = "GroupBoxV"
        Me.GroupBoxV.Size = New System.Drawing.Size(404, 424)
        Me.GroupBoxV.TabIndex = 65
        Me.GroupBoxV.TabStop = False
        Me.GroupBoxV.Text = "Movimiento Fotografico"
        '
        'TextmmP
        '
        Me.TextmmP.Location = New System.Drawing.Point(316, 57)
        Me.TextmmP.MaxLength = 7
        Me.TextmmP.Name = "TextmmP"
        Me.TextmmP.Size = New System.Drawing.Size(58, 22)
        Me.TextmmP.TabIndex = 7
        Me.TextmmP.Text = "0"
        Me.TextmmP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonS
        '
        Me.ButtonS.BackColor = System.Drawing.Color.Aquamarine
        Me.ButtonS.Location = New System.Drawing.Point(144, 128)
        Me.ButtonS.Name = "ButtonS"
        Me.ButtonS.Size = New System.Drawing.Size(75, 23)
        Me.ButtonS.TabIndex = 10
        Me.ButtonS.Text = "20%"
        Me.ButtonS.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(27, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 16)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "Solapamiento"
        '
        'LabelResto
        '
        Me.LabelResto.AutoSize = True
        Me.LabelResto.Location = New System.Drawing.Point(207, 98)
        Me.LabelResto.Name = "LabelResto"
        Me.LabelResto.Size = New System.Drawing.Size(103, 16)
        Me.LabelResto.TabIndex = 71
        Me.LabelResto.Text = "Desp. Total mm"
        '
        'TextDT
        '
        Me.TextDT.Location = New System.Drawing.Point(316, 95)
        Me.TextDT.MaxLength = 7
        Me.TextDT.Name = "TextDT"
        Me.TextDT.Size = New System.Drawing.Size(56, 22)
        Me.TextDT.TabIndex = 9
        Me.TextDT.Text = "0"
        Me.TextDT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TrackBarV
        '
        Me.TrackBarV.AutoSize = False
        Me.TrackBarV.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TrackBarV.Location = New System.Drawing.Point(30, 207)
        Me.TrackBarV.Maximum = 100
        Me.TrackBarV.Minimum = 1
        Me.TrackBarV.Name = "TrackBarV"
        Me.TrackBarV.Size = New System.Drawing.Size(189, 23)
        Me.TrackBarV.TabIndex = 11
        Me.TrackBarV.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarV.Value = 10
        '
        'TextDmm
        '
        Me.TextDmm.Location = New System.Drawing.Point(131, 92)
        Me.TextDmm.MaxLength = 7
        Me.TextDmm.Name = "TextDmm"
        Me.TextDmm.Size = New System.Drawing.Size(52, 22)
        Me.TextDmm.TabIndex = 8
        Me.TextDmm.Text = "0"
        Me.TextDmm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(27, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 16)
        Me.Label5.TabIndex = 65
        Me.Label5.Text = "Desplaz. (mm)"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 18)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LED})
        Me.ShapeContainer2.Size = New System.Drawing.Size(398, 403)
        Me.ShapeContainer2.TabIndex = 69
        Me.ShapeContainer2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.LabelNR)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Textnft)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Texttaf)
        Me.GroupBox3.Controls.Add(Me.Texttpf)
        Me.GroupBox3.Controls.Add(Me.Labeltaf)
        Me.GroupBox3.Controls.Add(Me.Labetpf)
        Me.GroupBox3.Controls.Add(Me.Labelret)
        Me.GroupBox3.Controls.Add(Me.Textted)
        Me.GroupBox3.Controls.Add(Me.Labelted)
        Me.GroupBox3.Controls.Add(Me.Checkesp)
        Me.GroupBox3.Controls.Add(Me.Checktf)
        Me.GroupBox3.Controls.Add(Me.labelTecla)
        Me.GroupBox3.Controls.Add(Me.Labelmd)
        Me.GroupBox3.Controls.Add(Me.ComboTecla)
        Me.GroupBox3.Controls.Add(Me.ComboDisparo)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(464, 218)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(292, 289)
        Me.GroupBox3.TabIndex = 66
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fotografia"
        '
        'LabelNR
        '
        Me.LabelNR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.LabelNR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNR.Location = New System.Drawing.Point(225, 63)
        Me.LabelNR.Name = "LabelNR"
        Me.LabelNR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelNR.Size = New System.Drawing.Size(43, 22)
        Me.LabelNR.TabIndex = 72
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(173, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 16)
        Me.Label6.TabIndex = 71
        Me.Label6.Text = "Nº Rec."
        '
        'Textnft
        '
        Me.Textnft.Location = New System.Drawing.Point(137, 63)
        Me.Textnft.MaxLength = 3
        Me.Textnft.Name = "Textnft"
        Me.Textnft.Size = New System.Drawing.Size(30, 22)
        Me.Textnft.TabIndex = 20
        Me.Textnft.Text = "0"
        Me.Textnft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 16)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "Nº de Fotogramas"
        '
        'Ayuda
        '
        Me.Ayuda.BackColor = System.Drawing.Color.Plum
        Me.Ayuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ayuda.Location = New System.Drawing.Point(781, 420)
        Me.Ayuda.Name = "Ayuda"
        Me.Ayuda.Size = New System.Drawing.Size(95, 40)
        Me.Ayuda.TabIndex = 67
        Me.Ayuda.Text = "Ayuda"
        Me.Ayuda.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(485, 134)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(372, 49)
        Me.ProgressBar1.TabIndex = 68
        '
        'porcentaje
        '
        Me.porcentaje.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.porcentaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.porcentaje.Location = New System.Drawing.Point(644, 186)
        Me.porcentaje.Name = "porcentaje"
        Me.porcentaje.Size = New System.Drawing.Size(88, 29)
        Me.porcentaje.TabIndex = 69
        Me.porcentaje.Text = "0%"
        Me.porcentaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BSaCa
        '
        Me.BSaCa.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BSaCa.Location = New System.Drawing.Point(485, 91)
        Me.BSaCa.Name = "BSaCa"
        Me.BSaCa.Size = New System.Drawing.Size(372, 27)
        Me.BSaCa.TabIndex = 70
        Me.BSaCa.Text = "Salvar/Cargar"
        Me.BSaCa.UseVisualStyleBackColor = False
        '
        'MadFoton2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightCyan
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(902, 554)
        Me.Controls.Add(Me.BSaCa)
        Me.Controls.Add(Me.porcentaje)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Ayuda)
        Me.Controls.Add(Me.Buttonbfr)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TextBoxfr)
        Me.Controls.Add(Me.GroupBoxV)
        Me.Controls.Add(Me.Abortar)
        Me.Controls.Add(Me.Labelfr)
        Me.Controls.Add(Me.Procesar)
        Me.Controls.Add(Me.Salir)
        Me.Controls.Add(Me.TxtDatosRecibidos)
        Me.Controls.Add(Me.LblDatosrecibidos)
        Me.Controls.Add(Me.CboPuertos)
        Me.Controls.Add(Me.BtnConectar)
        Me.Controls.Add(Me.BtnBuscarPuertos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "MadFoton2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MadFoton 2.0"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxV.ResumeLayout(False)
        Me.GroupBoxV.PerformLayout()
        CType(Me.TrackBarV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Velocidad As System.Windows.Forms.Label
    Friend WithEvents Buttonbp As System.Windows.Forms.Button
    Friend WithEvents Pmover As System.Windows.Forms.Button
    Friend WithEvents MoverPos As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MoverHAt As System.Windows.Forms.CheckBox
    Friend WithEvents MoverHAd As System.Windows.Forms.CheckBox
    Friend WithEvents Salir As System.Windows.Forms.Button
    Friend WithEvents TxtDatosRecibidos As System.Windows.Forms.TextBox
    Friend WithEvents LblDatosrecibidos As System.Windows.Forms.Label
    Friend WithEvents CboPuertos As System.Windows.Forms.ComboBox
    Friend WithEvents BtnConectar As System.Windows.Forms.Button
    Friend WithEvents BtnBuscarPuertos As System.Windows.Forms.Button
    Friend WithEvents SpPuertos As System.IO.Ports.SerialPort
    Friend WithEvents Textpp As System.Windows.Forms.TextBox
    Friend WithEvents Textmp As System.Windows.Forms.TextBox
    Friend WithEvents LabelV As System.Windows.Forms.Label
    Friend WithEvents LED As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ComboDisparo As System.Windows.Forms.ComboBox
    Friend WithEvents ComboTecla As System.Windows.Forms.ComboBox
    Friend WithEvents Labelmd As System.Windows.Forms.Label
    Friend WithEvents labelTecla As System.Windows.Forms.Label
    Friend WithEvents Checktf As System.Windows.Forms.CheckBox
    Friend WithEvents Checkesp As System.Windows.Forms.CheckBox
    Friend WithEvents Labelted As System.Windows.Forms.Label
    Friend WithEvents Textted As System.Windows.Forms.TextBox
    Friend WithEvents Labelret As System.Windows.Forms.Label
    Friend WithEvents Labetpf As System.Windows.Forms.Label
    Friend WithEvents Labeltaf As System.Windows.Forms.Label
    Friend WithEvents Texttpf As System.Windows.Forms.TextBox
    Friend WithEvents Texttaf As System.Windows.Forms.TextBox
    Friend WithEvents Labelfr As System.Windows.Forms.Label
    Friend WithEvents TextBoxfr As System.Windows.Forms.TextBox
    Friend WithEvents Buttonbfr As System.Windows.Forms.Button
    Friend WithEvents TextNP As System.Windows.Forms.TextBox
    Friend WithEvents Abortar As System.Windows.Forms.Button
    Friend WithEvents Procesar As System.Windows.Forms.Button
    Friend WithEvents Labelf360 As System.Windows.Forms.Label
    Friend WithEvents Labepm As System.Windows.Forms.Label
    Friend WithEvents CheckHAt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckHAd As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxV As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextDmm As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Textnft As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents TrackBarV As System.Windows.Forms.TrackBar
    Friend WithEvents TextDT As System.Windows.Forms.TextBox
    Friend WithEvents LabelResto As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonS As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelNR As System.Windows.Forms.Label
    Friend WithEvents Ayuda As System.Windows.Forms.Button
    Friend WithEvents TextmmP As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents porcentaje As System.Windows.Forms.Label
    Friend WithEvents BSaCa As System.Windows.Forms.Button

End Class
