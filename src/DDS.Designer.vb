<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DDS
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.Txt_base = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_altura = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Btn_calc = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_Mxd = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_Myd = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt_Nsd = New System.Windows.Forms.TextBox()
        Me.Txt_gama_s = New System.Windows.Forms.TextBox()
        Me.Txt_gama_c = New System.Windows.Forms.TextBox()
        Me.CBox_bitola = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CBox_concreto = New System.Windows.Forms.ComboBox()
        Me.CBox_aco = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CBox_nbarver = New System.Windows.Forms.ComboBox()
        Me.CBox_nbarhor = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CBox_cobrimento = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CBox_varang = New System.Windows.Forms.ComboBox()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Txt_base
        '
        Me.Txt_base.Location = New System.Drawing.Point(124, 63)
        Me.Txt_base.Name = "Txt_base"
        Me.Txt_base.Size = New System.Drawing.Size(47, 20)
        Me.Txt_base.TabIndex = 1
        Me.Txt_base.Text = "10"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(262, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(389, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "VERIFICAÇÃO DE FLEXÃO COMPOSTA OBLÍQUA"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(61, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Base: hx ="
        '
        'Txt_altura
        '
        Me.Txt_altura.Location = New System.Drawing.Point(124, 89)
        Me.Txt_altura.Name = "Txt_altura"
        Me.Txt_altura.Size = New System.Drawing.Size(47, 20)
        Me.Txt_altura.TabIndex = 2
        Me.Txt_altura.Text = "20"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(58, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Altura: hy ="
        '
        'Btn_calc
        '
        Me.Btn_calc.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Btn_calc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_calc.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Btn_calc.Location = New System.Drawing.Point(41, 569)
        Me.Btn_calc.Name = "Btn_calc"
        Me.Btn_calc.Size = New System.Drawing.Size(148, 37)
        Me.Btn_calc.TabIndex = 9
        Me.Btn_calc.Text = "GERAR ÁBACO"
        Me.Btn_calc.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(177, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "cm"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(177, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "cm"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(26, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 13)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Armadura em hx ="
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(76, 196)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Bitola ="
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(177, 196)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 13)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "mm"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(21, 546)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 13)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Variação Angular ="
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(177, 277)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 13)
        Me.Label29.TabIndex = 65
        Me.Label29.Text = "MPa"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(38, 277)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 13)
        Me.Label30.TabIndex = 64
        Me.Label30.Text = "Concreto: fck ="
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(177, 304)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 13)
        Me.Label25.TabIndex = 114
        Me.Label25.Text = "KN/cm²"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(63, 304)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(55, 13)
        Me.Label31.TabIndex = 113
        Me.Label31.Text = "Aço: fyk ="
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(0, 469)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(118, 13)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "Momento em X: Msdx ="
        '
        'Txt_Mxd
        '
        Me.Txt_Mxd.Location = New System.Drawing.Point(124, 466)
        Me.Txt_Mxd.Name = "Txt_Mxd"
        Me.Txt_Mxd.Size = New System.Drawing.Size(47, 20)
        Me.Txt_Mxd.TabIndex = 115
        Me.Txt_Mxd.Text = "10"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(177, 495)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 120
        Me.Label8.Text = "kN.m"
        '
        'Txt_Myd
        '
        Me.Txt_Myd.Location = New System.Drawing.Point(124, 492)
        Me.Txt_Myd.Name = "Txt_Myd"
        Me.Txt_Myd.Size = New System.Drawing.Size(47, 20)
        Me.Txt_Myd.TabIndex = 118
        Me.Txt_Myd.Text = "10"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(177, 443)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 123
        Me.Label17.Text = "kN"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(14, 443)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 13)
        Me.Label18.TabIndex = 122
        Me.Label18.Text = "Força Normal: Nsd ="
        '
        'Txt_Nsd
        '
        Me.Txt_Nsd.Location = New System.Drawing.Point(124, 440)
        Me.Txt_Nsd.Name = "Txt_Nsd"
        Me.Txt_Nsd.Size = New System.Drawing.Size(47, 20)
        Me.Txt_Nsd.TabIndex = 121
        Me.Txt_Nsd.Text = "100"
        '
        'Txt_gama_s
        '
        Me.Txt_gama_s.Location = New System.Drawing.Point(124, 365)
        Me.Txt_gama_s.Name = "Txt_gama_s"
        Me.Txt_gama_s.Size = New System.Drawing.Size(47, 20)
        Me.Txt_gama_s.TabIndex = 124
        Me.Txt_gama_s.Text = "1,15"
        '
        'Txt_gama_c
        '
        Me.Txt_gama_c.Location = New System.Drawing.Point(124, 391)
        Me.Txt_gama_c.Name = "Txt_gama_c"
        Me.Txt_gama_c.Size = New System.Drawing.Size(47, 20)
        Me.Txt_gama_c.TabIndex = 126
        Me.Txt_gama_c.Text = "1,4"
        '
        'CBox_bitola
        '
        Me.CBox_bitola.FormattingEnabled = True
        Me.CBox_bitola.Items.AddRange(New Object() {"5,0", "6,3", "8,0", "10,0", "12,5", "16,0", "20,0", "25,0", "32,0", "40,0"})
        Me.CBox_bitola.Location = New System.Drawing.Point(124, 193)
        Me.CBox_bitola.Name = "CBox_bitola"
        Me.CBox_bitola.Size = New System.Drawing.Size(47, 21)
        Me.CBox_bitola.TabIndex = 128
        Me.CBox_bitola.Text = "8"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(66, 47)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(146, 13)
        Me.Label22.TabIndex = 129
        Me.Label22.Text = "GEOMETRIA DA SEÇÃO"
        '
        'CBox_concreto
        '
        Me.CBox_concreto.FormattingEnabled = True
        Me.CBox_concreto.Items.AddRange(New Object() {"20", "25", "30", "35", "40", "45", "50"})
        Me.CBox_concreto.Location = New System.Drawing.Point(124, 274)
        Me.CBox_concreto.Name = "CBox_concreto"
        Me.CBox_concreto.Size = New System.Drawing.Size(47, 21)
        Me.CBox_concreto.TabIndex = 130
        Me.CBox_concreto.Text = "25"
        '
        'CBox_aco
        '
        Me.CBox_aco.FormattingEnabled = True
        Me.CBox_aco.Items.AddRange(New Object() {"50", "60"})
        Me.CBox_aco.Location = New System.Drawing.Point(124, 301)
        Me.CBox_aco.Name = "CBox_aco"
        Me.CBox_aco.Size = New System.Drawing.Size(47, 21)
        Me.CBox_aco.TabIndex = 131
        Me.CBox_aco.Text = "50"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(43, 258)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(205, 13)
        Me.Label23.TabIndex = 132
        Me.Label23.Text = "PROPRIEDADES DOS MATERIAIS"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(50, 123)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(160, 13)
        Me.Label24.TabIndex = 133
        Me.Label24.Text = "ARRANJO DA ARMADURA"
        '
        'CBox_nbarver
        '
        Me.CBox_nbarver.FormattingEnabled = True
        Me.CBox_nbarver.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CBox_nbarver.Location = New System.Drawing.Point(124, 166)
        Me.CBox_nbarver.Name = "CBox_nbarver"
        Me.CBox_nbarver.Size = New System.Drawing.Size(47, 21)
        Me.CBox_nbarver.TabIndex = 135
        Me.CBox_nbarver.Text = "3"
        '
        'CBox_nbarhor
        '
        Me.CBox_nbarhor.FormattingEnabled = True
        Me.CBox_nbarhor.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CBox_nbarhor.Location = New System.Drawing.Point(124, 139)
        Me.CBox_nbarhor.Name = "CBox_nbarhor"
        Me.CBox_nbarhor.Size = New System.Drawing.Size(47, 21)
        Me.CBox_nbarhor.TabIndex = 134
        Me.CBox_nbarhor.Text = "3"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(26, 169)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 13)
        Me.Label11.TabIndex = 137
        Me.Label11.Text = "Armadura em hy ="
        '
        'CBox_cobrimento
        '
        Me.CBox_cobrimento.FormattingEnabled = True
        Me.CBox_cobrimento.Items.AddRange(New Object() {"2,0", "2,5", "3,0", "3,5", "4,0", "4,5", "5,0", "5,5", "6,0", "6,5", "7,0", "7,5", "8,0", "8,5", "9,0", "9,5", "10,0"})
        Me.CBox_cobrimento.Location = New System.Drawing.Point(124, 220)
        Me.CBox_cobrimento.Name = "CBox_cobrimento"
        Me.CBox_cobrimento.Size = New System.Drawing.Size(47, 21)
        Me.CBox_cobrimento.TabIndex = 138
        Me.CBox_cobrimento.Text = "2"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(49, 223)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(69, 13)
        Me.Label26.TabIndex = 139
        Me.Label26.Text = "Cobrimento ="
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(177, 223)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(21, 13)
        Me.Label27.TabIndex = 140
        Me.Label27.Text = "cm"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(38, 336)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(224, 13)
        Me.Label10.TabIndex = 141
        Me.Label10.Text = "COEFICIENTES DE MINORAÇÃO DAS"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(50, 349)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(198, 13)
        Me.Label14.TabIndex = 142
        Me.Label14.Text = "RESISTÊNCIAS DOS MATERIAIS"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(66, 368)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(52, 13)
        Me.Label28.TabIndex = 144
        Me.Label28.Text = "Aço: ɣs ="
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(38, 394)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 13)
        Me.Label32.TabIndex = 143
        Me.Label32.Text = "Concreto:  ɣc ="
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(38, 424)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(202, 13)
        Me.Label19.TabIndex = 145
        Me.Label19.Text = "ESFORÇOS SOLICITANTES (ELU)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(0, 495)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 13)
        Me.Label9.TabIndex = 146
        Me.Label9.Text = "Momento em Y: Msdx ="
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(177, 469)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 147
        Me.Label5.Text = "kN.m"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(76, 526)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 13)
        Me.Label21.TabIndex = 148
        Me.Label21.Text = "PRECISÃO"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(177, 546)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 13)
        Me.Label33.TabIndex = 149
        Me.Label33.Text = "° (Graus)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(195, 443)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(175, 13)
        Me.Label34.TabIndex = 150
        Me.Label34.Text = "(+ para compressão e - para tração)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(66, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(163, 16)
        Me.Label20.TabIndex = 152
        Me.Label20.Text = "DADOS DE ENTRADA"
        '
        'Chart1
        '
        Me.Chart1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Chart1.BackSecondaryColor = System.Drawing.Color.White
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart1.BorderlineWidth = 3
        Me.Chart1.BorderSkin.BackColor = System.Drawing.Color.Black
        Me.Chart1.BorderSkin.PageColor = System.Drawing.Color.Black
        Me.Chart1.CausesValidation = False
        ChartArea1.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.All
        ChartArea1.AxisX.InterlacedColor = System.Drawing.Color.White
        ChartArea1.AxisX.Title = "Mxr    kN.m"
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX2.InterlacedColor = System.Drawing.Color.White
        ChartArea1.AxisY.InterlacedColor = System.Drawing.Color.White
        ChartArea1.AxisY.Title = "Myrd   kN.m"
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY2.InterlacedColor = System.Drawing.Color.White
        ChartArea1.BackColor = System.Drawing.Color.White
        ChartArea1.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.Center
        ChartArea1.CursorX.LineColor = System.Drawing.Color.Black
        ChartArea1.CursorX.LineWidth = 20
        ChartArea1.IsSameFontSizeForAllAxes = True
        ChartArea1.Name = "ChartArea1"
        ChartArea1.ShadowColor = System.Drawing.Color.Black
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.BackColor = System.Drawing.Color.Black
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(390, 32)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.Chart1.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Blue, System.Drawing.Color.Blue, System.Drawing.Color.Blue, System.Drawing.Color.Blue, System.Drawing.Color.Blue, System.Drawing.Color.Blue, System.Drawing.Color.Blue, System.Drawing.Color.Blue, System.Drawing.Color.Red}
        Me.Chart1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chart1.Size = New System.Drawing.Size(581, 572)
        Me.Chart1.TabIndex = 153
        Me.Chart1.Text = "Chart1"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title1"
        Title1.Text = "ÁBACO DE VERIFICAÇÃO"
        Me.Chart1.Titles.Add(Title1)
        '
        'CBox_varang
        '
        Me.CBox_varang.FormattingEnabled = True
        Me.CBox_varang.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.CBox_varang.Location = New System.Drawing.Point(124, 542)
        Me.CBox_varang.Name = "CBox_varang"
        Me.CBox_varang.Size = New System.Drawing.Size(47, 21)
        Me.CBox_varang.TabIndex = 154
        Me.CBox_varang.Text = "30"
        '
        'DDS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 616)
        Me.Controls.Add(Me.CBox_varang)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.CBox_cobrimento)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CBox_nbarver)
        Me.Controls.Add(Me.CBox_nbarhor)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.CBox_aco)
        Me.Controls.Add(Me.CBox_concreto)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.CBox_bitola)
        Me.Controls.Add(Me.Txt_gama_c)
        Me.Controls.Add(Me.Txt_gama_s)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Txt_Nsd)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Txt_Myd)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Txt_Mxd)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Btn_calc)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txt_altura)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_base)
        Me.Name = "DDS"
        Me.Text = "DSS Oblíqua"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt_base As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_altura As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Btn_calc As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_Mxd As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_Myd As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Txt_Nsd As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gama_s As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gama_c As System.Windows.Forms.TextBox
    Friend WithEvents CBox_bitola As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CBox_concreto As System.Windows.Forms.ComboBox
    Friend WithEvents CBox_aco As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CBox_nbarver As System.Windows.Forms.ComboBox
    Friend WithEvents CBox_nbarhor As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CBox_cobrimento As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CBox_varang As System.Windows.Forms.ComboBox

End Class
