Partial Class SalvarCargar
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalvarCargar))
        Me.LabelI = New System.Windows.Forms.Label()
        Me.LabelNC = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadioBSCM4 = New System.Windows.Forms.RadioButton()
        Me.TextSC12 = New System.Windows.Forms.TextBox()
        Me.TextSC11 = New System.Windows.Forms.TextBox()
        Me.TextSC10 = New System.Windows.Forms.TextBox()
        Me.TextSC9 = New System.Windows.Forms.TextBox()
        Me.RadioBSCM3 = New System.Windows.Forms.RadioButton()
        Me.RadioBSCM2 = New System.Windows.Forms.RadioButton()
        Me.RadioBSCM5 = New System.Windows.Forms.RadioButton()
        Me.RadioBSCM6 = New System.Windows.Forms.RadioButton()
        Me.RadioBSCM7 = New System.Windows.Forms.RadioButton()
        Me.TextSC8 = New System.Windows.Forms.TextBox()
        Me.RadioBSCM8 = New System.Windows.Forms.RadioButton()
        Me.RadioBSCM9 = New System.Windows.Forms.RadioButton()
        Me.RadioBSCM10 = New System.Windows.Forms.RadioButton()
        Me.RadioBSCM11 = New System.Windows.Forms.RadioButton()
        Me.RadioBSCM12 = New System.Windows.Forms.RadioButton()
        Me.Labeli1 = New System.Windows.Forms.Label()
        Me.Labeli2 = New System.Windows.Forms.Label()
        Me.Labeli3 = New System.Windows.Forms.Label()
        Me.Labeli4 = New System.Windows.Forms.Label()
        Me.Labeli5 = New System.Windows.Forms.Label()
        Me.Labeli6 = New System.Windows.Forms.Label()
        Me.Labeli7 = New System.Windows.Forms.Label()
        Me.Labeli8 = New System.Windows.Forms.Label()
        Me.Labeli9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextSC7 = New System.Windows.Forms.TextBox()
        Me.TextSC6 = New System.Windows.Forms.TextBox()
        Me.TextSC5 = New System.Windows.Forms.TextBox()
        Me.TextSC4 = New System.Windows.Forms.TextBox()
        Me.TextSC3 = New System.Windows.Forms.TextBox()
        Me.TextSC2 = New System.Windows.Forms.TextBox()
        Me.TextSC1 = New System.Windows.Forms.TextBox()
        Me.RadioBSCM1 = New System.Windows.Forms.RadioButton()
        Me.LabelM = New System.Windows.Forms.Label()
        Me.CargarSCCC = New System.Windows.Forms.Button()
        Me.SalvarSCSC = New System.Windows.Forms.Button()
        Me.VolverSC = New System.Windows.Forms.Button()
        Me.AyudaSC = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelI
        '
        Me.LabelI.AutoSize = True
        Me.LabelI.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelI.Location = New System.Drawing.Point(24, 9)
        Me.LabelI.Name = "LabelI"
        Me.LabelI.Size = New System.Drawing.Size(52, 20)
        Me.LabelI.TabIndex = 0
        Me.LabelI.Text = "Indice"
        '
        'LabelNC
        '
        Me.LabelNC.AutoSize = True
        Me.LabelNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNC.Location = New System.Drawing.Point(161, 9)
        Me.LabelNC.Name = "LabelNC"
        Me.LabelNC.Size = New System.Drawing.Size(205, 20)
        Me.LabelNC.TabIndex = 1
        Me.LabelNC.Text = "Nombre de la Configuración"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 588.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM4, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC12, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC11, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC10, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC9, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM3, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM5, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM6, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM7, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC8, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM8, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM9, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM10, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM11, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM12, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Labeli1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Labeli2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Labeli3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Labeli4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Labeli5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Labeli6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Labeli7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Labeli8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Labeli9, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC7, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC6, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC5, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextSC1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioBSCM1, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(28, 32)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(750, 440)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'RadioBSCM4
        '
        Me.RadioBSCM4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM4.Location = New System.Drawing.Point(633, 114)
        Me.RadioBSCM4.Name = "RadioBSCM4"
        Me.RadioBSCM4.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM4.TabIndex = 8
        Me.RadioBSCM4.TabStop = True
        Me.RadioBSCM4.UseVisualStyleBackColor = True
        '
        'TextSC12
        '
        Me.TextSC12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC12.Location = New System.Drawing.Point(42, 402)
        Me.TextSC12.MaxLength = 60
        Me.TextSC12.Name = "TextSC12"
        Me.TextSC12.Size = New System.Drawing.Size(582, 26)
        Me.TextSC12.TabIndex = 23
        '
        'TextSC11
        '
        Me.TextSC11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC11.Location = New System.Drawing.Point(42, 366)
        Me.TextSC11.MaxLength = 60
        Me.TextSC11.Name = "TextSC11"
        Me.TextSC11.Size = New System.Drawing.Size(582, 26)
        Me.TextSC11.TabIndex = 21
        '
        'TextSC10
        '
        Me.TextSC10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC10.Location = New System.Drawing.Point(42, 330)
        Me.TextSC10.MaxLength = 60
        Me.TextSC10.Name = "TextSC10"
        Me.TextSC10.Size = New System.Drawing.Size(582, 26)
        Me.TextSC10.TabIndex = 19
        '
        'TextSC9
        '
        Me.TextSC9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC9.Location = New System.Drawing.Point(42, 294)
        Me.TextSC9.MaxLength = 60
        Me.TextSC9.Name = "TextSC9"
        Me.TextSC9.Size = New System.Drawing.Size(582, 26)
        Me.TextSC9.TabIndex = 17
        '
        'RadioBSCM3
        '
        Me.RadioBSCM3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM3.Location = New System.Drawing.Point(633, 78)
        Me.RadioBSCM3.Name = "RadioBSCM3"
        Me.RadioBSCM3.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM3.TabIndex = 6
        Me.RadioBSCM3.TabStop = True
        Me.RadioBSCM3.UseVisualStyleBackColor = True
        '
        'RadioBSCM2
        '
        Me.RadioBSCM2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM2.Location = New System.Drawing.Point(633, 42)
        Me.RadioBSCM2.Name = "RadioBSCM2"
        Me.RadioBSCM2.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM2.TabIndex = 4
        Me.RadioBSCM2.TabStop = True
        Me.RadioBSCM2.UseVisualStyleBackColor = True
        '
        'RadioBSCM5
        '
        Me.RadioBSCM5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM5.Location = New System.Drawing.Point(633, 150)
        Me.RadioBSCM5.Name = "RadioBSCM5"
        Me.RadioBSCM5.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM5.TabIndex = 10
        Me.RadioBSCM5.TabStop = True
        Me.RadioBSCM5.UseVisualStyleBackColor = True
        '
        'RadioBSCM6
        '
        Me.RadioBSCM6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM6.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM6.Location = New System.Drawing.Point(633, 186)
        Me.RadioBSCM6.Name = "RadioBSCM6"
        Me.RadioBSCM6.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM6.TabIndex = 12
        Me.RadioBSCM6.TabStop = True
        Me.RadioBSCM6.UseVisualStyleBackColor = True
        '
        'RadioBSCM7
        '
        Me.RadioBSCM7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM7.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM7.Location = New System.Drawing.Point(633, 222)
        Me.RadioBSCM7.Name = "RadioBSCM7"
        Me.RadioBSCM7.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM7.TabIndex = 14
        Me.RadioBSCM7.TabStop = True
        Me.RadioBSCM7.UseVisualStyleBackColor = True
        '
        'TextSC8
        '
        Me.TextSC8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC8.Location = New System.Drawing.Point(42, 258)
        Me.TextSC8.MaxLength = 60
        Me.TextSC8.Name = "TextSC8"
        Me.TextSC8.Size = New System.Drawing.Size(582, 26)
        Me.TextSC8.TabIndex = 15
        '
        'RadioBSCM8
        '
        Me.RadioBSCM8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM8.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM8.Location = New System.Drawing.Point(633, 258)
        Me.RadioBSCM8.Name = "RadioBSCM8"
        Me.RadioBSCM8.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM8.TabIndex = 16
        Me.RadioBSCM8.TabStop = True
        Me.RadioBSCM8.UseVisualStyleBackColor = True
        '
        'RadioBSCM9
        '
        Me.RadioBSCM9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM9.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM9.Location = New System.Drawing.Point(633, 294)
        Me.RadioBSCM9.Name = "RadioBSCM9"
        Me.RadioBSCM9.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM9.TabIndex = 18
        Me.RadioBSCM9.TabStop = True
        Me.RadioBSCM9.UseVisualStyleBackColor = True
        '
        'RadioBSCM10
        '
        Me.RadioBSCM10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM10.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM10.Location = New System.Drawing.Point(633, 330)
        Me.RadioBSCM10.Name = "RadioBSCM10"
        Me.RadioBSCM10.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM10.TabIndex = 20
        Me.RadioBSCM10.TabStop = True
        Me.RadioBSCM10.UseVisualStyleBackColor = True
        '
        'RadioBSCM11
        '
        Me.RadioBSCM11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM11.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM11.Location = New System.Drawing.Point(633, 366)
        Me.RadioBSCM11.Name = "RadioBSCM11"
        Me.RadioBSCM11.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM11.TabIndex = 22
        Me.RadioBSCM11.TabStop = True
        Me.RadioBSCM11.UseVisualStyleBackColor = True
        '
        'RadioBSCM12
        '
        Me.RadioBSCM12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM12.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM12.Location = New System.Drawing.Point(633, 402)
        Me.RadioBSCM12.Name = "RadioBSCM12"
        Me.RadioBSCM12.Size = New System.Drawing.Size(114, 32)
        Me.RadioBSCM12.TabIndex = 24
        Me.RadioBSCM12.TabStop = True
        Me.RadioBSCM12.UseVisualStyleBackColor = True
        '
        'Labeli1
        '
        Me.Labeli1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeli1.Location = New System.Drawing.Point(6, 3)
        Me.Labeli1.Name = "Labeli1"
        Me.Labeli1.Size = New System.Drawing.Size(27, 29)
        Me.Labeli1.TabIndex = 32
        Me.Labeli1.Text = "1"
        Me.Labeli1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labeli2
        '
        Me.Labeli2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeli2.Location = New System.Drawing.Point(6, 39)
        Me.Labeli2.Name = "Labeli2"
        Me.Labeli2.Size = New System.Drawing.Size(27, 29)
        Me.Labeli2.TabIndex = 33
        Me.Labeli2.Text = "2"
        Me.Labeli2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labeli3
        '
        Me.Labeli3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeli3.Location = New System.Drawing.Point(6, 75)
        Me.Labeli3.Name = "Labeli3"
        Me.Labeli3.Size = New System.Drawing.Size(27, 29)
        Me.Labeli3.TabIndex = 34
        Me.Labeli3.Text = "3"
        Me.Labeli3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labeli4
        '
        Me.Labeli4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeli4.Location = New System.Drawing.Point(6, 111)
        Me.Labeli4.Name = "Labeli4"
        Me.Labeli4.Size = New System.Drawing.Size(27, 29)
        Me.Labeli4.TabIndex = 35
        Me.Labeli4.Text = "4"
        Me.Labeli4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labeli5
        '
        Me.Labeli5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeli5.Location = New System.Drawing.Point(6, 147)
        Me.Labeli5.Name = "Labeli5"
        Me.Labeli5.Size = New System.Drawing.Size(27, 29)
        Me.Labeli5.TabIndex = 36
        Me.Labeli5.Text = "5"
        Me.Labeli5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labeli6
        '
        Me.Labeli6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeli6.Location = New System.Drawing.Point(6, 183)
        Me.Labeli6.Name = "Labeli6"
        Me.Labeli6.Size = New System.Drawing.Size(27, 29)
        Me.Labeli6.TabIndex = 37
        Me.Labeli6.Text = "6"
        Me.Labeli6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labeli7
        '
        Me.Labeli7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeli7.Location = New System.Drawing.Point(6, 219)
        Me.Labeli7.Name = "Labeli7"
        Me.Labeli7.Size = New System.Drawing.Size(27, 29)
        Me.Labeli7.TabIndex = 38
        Me.Labeli7.Text = "7"
        Me.Labeli7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labeli8
        '
        Me.Labeli8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeli8.Location = New System.Drawing.Point(6, 255)
        Me.Labeli8.Name = "Labeli8"
        Me.Labeli8.Size = New System.Drawing.Size(27, 29)
        Me.Labeli8.TabIndex = 39
        Me.Labeli8.Text = "8"
        Me.Labeli8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labeli9
        '
        Me.Labeli9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeli9.Location = New System.Drawing.Point(6, 291)
        Me.Labeli9.Name = "Labeli9"
        Me.Labeli9.Size = New System.Drawing.Size(27, 29)
        Me.Labeli9.TabIndex = 40
        Me.Labeli9.Text = "9"
        Me.Labeli9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 327)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 29)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "10"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 363)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 29)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "11"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 399)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 29)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "12"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextSC7
        '
        Me.TextSC7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC7.Location = New System.Drawing.Point(42, 222)
        Me.TextSC7.MaxLength = 60
        Me.TextSC7.Name = "TextSC7"
        Me.TextSC7.Size = New System.Drawing.Size(582, 26)
        Me.TextSC7.TabIndex = 13
        '
        'TextSC6
        '
        Me.TextSC6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC6.Location = New System.Drawing.Point(42, 186)
        Me.TextSC6.MaxLength = 60
        Me.TextSC6.Name = "TextSC6"
        Me.TextSC6.Size = New System.Drawing.Size(582, 26)
        Me.TextSC6.TabIndex = 11
        '
        'TextSC5
        '
        Me.TextSC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC5.Location = New System.Drawing.Point(42, 150)
        Me.TextSC5.MaxLength = 60
        Me.TextSC5.Name = "TextSC5"
        Me.TextSC5.Size = New System.Drawing.Size(582, 26)
        Me.TextSC5.TabIndex = 9
        '
        'TextSC4
        '
        Me.TextSC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC4.Location = New System.Drawing.Point(42, 114)
        Me.TextSC4.MaxLength = 60
        Me.TextSC4.Name = "TextSC4"
        Me.TextSC4.Size = New System.Drawing.Size(582, 26)
        Me.TextSC4.TabIndex = 7
        '
        'TextSC3
        '
        Me.TextSC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC3.Location = New System.Drawing.Point(42, 78)
        Me.TextSC3.MaxLength = 60
        Me.TextSC3.Name = "TextSC3"
        Me.TextSC3.Size = New System.Drawing.Size(582, 26)
        Me.TextSC3.TabIndex = 5
        '
        'TextSC2
        '
        Me.TextSC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC2.Location = New System.Drawing.Point(42, 42)
        Me.TextSC2.MaxLength = 60
        Me.TextSC2.Name = "TextSC2"
        Me.TextSC2.Size = New System.Drawing.Size(582, 26)
        Me.TextSC2.TabIndex = 3
        '
        'TextSC1
        '
        Me.TextSC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSC1.Location = New System.Drawing.Point(42, 6)
        Me.TextSC1.MaxLength = 60
        Me.TextSC1.Name = "TextSC1"
        Me.TextSC1.Size = New System.Drawing.Size(582, 26)
        Me.TextSC1.TabIndex = 1
        '
        'RadioBSCM1
        '
        Me.RadioBSCM1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioBSCM1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioBSCM1.Location = New System.Drawing.Point(633, 6)
        Me.RadioBSCM1.Name = "RadioBSCM1"
        Me.RadioBSCM1.Size = New System.Drawing.Size(114, 27)
        Me.RadioBSCM1.TabIndex = 2
        Me.RadioBSCM1.TabStop = True
        Me.RadioBSCM1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RadioBSCM1.UseVisualStyleBackColor = True
        '
        'LabelM
        '
        Me.LabelM.AutoSize = True
        Me.LabelM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelM.Location = New System.Drawing.Point(657, 9)
        Me.LabelM.Name = "LabelM"
        Me.LabelM.Size = New System.Drawing.Size(58, 20)
        Me.LabelM.TabIndex = 7
        Me.LabelM.Text = "Marcar"
        '
        'CargarSCCC
        '
        Me.CargarSCCC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CargarSCCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CargarSCCC.Location = New System.Drawing.Point(255, 487)
        Me.CargarSCCC.Name = "CargarSCCC"
        Me.CargarSCCC.Size = New System.Drawing.Size(177, 42)
        Me.CargarSCCC.TabIndex = 26
        Me.CargarSCCC.Text = "Cargar Configuración"
        Me.CargarSCCC.UseVisualStyleBackColor = False
        '
        'SalvarSCSC
        '
        Me.SalvarSCSC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SalvarSCSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalvarSCSC.Location = New System.Drawing.Point(28, 487)
        Me.SalvarSCSC.Name = "SalvarSCSC"
        Me.SalvarSCSC.Size = New System.Drawing.Size(177, 42)
        Me.SalvarSCSC.TabIndex = 25
        Me.SalvarSCSC.Text = "Salvar Configuración"
        Me.SalvarSCSC.UseVisualStyleBackColor = False
        '
        'VolverSC
        '
        Me.VolverSC.BackColor = System.Drawing.Color.Red
        Me.VolverSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VolverSC.Location = New System.Drawing.Point(651, 487)
        Me.VolverSC.Name = "VolverSC"
        Me.VolverSC.Size = New System.Drawing.Size(127, 42)
        Me.VolverSC.TabIndex = 27
        Me.VolverSC.Text = "Volver"
        Me.VolverSC.UseVisualStyleBackColor = False
        '
        'AyudaSC
        '
        Me.AyudaSC.BackColor = System.Drawing.Color.Plum
        Me.AyudaSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AyudaSC.Location = New System.Drawing.Point(471, 487)
        Me.AyudaSC.Name = "AyudaSC"
        Me.AyudaSC.Size = New System.Drawing.Size(75, 42)
        Me.AyudaSC.TabIndex = 28
        Me.AyudaSC.Text = "Ayuda"
        Me.AyudaSC.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(552, 478)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(93, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'SalvarCargar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(811, 537)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.AyudaSC)
        Me.Controls.Add(Me.VolverSC)
        Me.Controls.Add(Me.SalvarSCSC)
        Me.Controls.Add(Me.CargarSCCC)
        Me.Controls.Add(Me.LabelM)
        Me.Controls.Add(Me.LabelNC)
        Me.Controls.Add(Me.LabelI)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SalvarCargar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Salvar/Cargar"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
