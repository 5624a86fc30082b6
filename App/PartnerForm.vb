Partial Class PartnerForm
    Inherits System.Windows.Forms.Form

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to modyfikować, używając Projektanta formularzy systemu Windows. Nie należy modyfikować
    'za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PartnerForm))
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.CheckBox38 = New System.Windows.Forms.CheckBox()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.CheckBox41 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.CheckBox43 = New System.Windows.Forms.CheckBox()
        Me.CheckBox44 = New System.Windows.Forms.CheckBox()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.CheckBox46 = New System.Windows.Forms.CheckBox()
        Me.CheckBox47 = New System.Windows.Forms.CheckBox()
        Me.CheckBox48 = New System.Windows.Forms.CheckBox()
        Me.CheckBox49 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Partner1CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.Partner1CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Partner2CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.Partner2CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Partner3CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.Partner3CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Partner4CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.Partner4CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Partner5CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.Partner5CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(115, 60)
        Me.CheckBox32.Name = StringLookup.uh("")
        Me.CheckBox32.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox32.TabIndex = 81
        Me.CheckBox32.Text = StringLookup.uh("3Ķ")
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(115, 83)
        Me.CheckBox31.Name = StringLookup.uh("")
        Me.CheckBox31.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox31.TabIndex = 80
        Me.CheckBox31.Text = StringLookup.uh("3Ĺ")
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(115, 106)
        Me.CheckBox30.Name = StringLookup.uh("")
        Me.CheckBox30.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox30.TabIndex = 79
        Me.CheckBox30.Text = StringLookup.uh("3ĸ")
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(115, 129)
        Me.CheckBox29.Name = StringLookup.uh("")
        Me.CheckBox29.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox29.TabIndex = 78
        Me.CheckBox29.Text = StringLookup.uh("0ı")
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(115, 152)
        Me.CheckBox28.Name = StringLookup.uh("")
        Me.CheckBox28.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox28.TabIndex = 77
        Me.CheckBox28.Text = StringLookup.uh("0İ")
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(115, 175)
        Me.CheckBox27.Name = StringLookup.uh("")
        Me.CheckBox27.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox27.TabIndex = 76
        Me.CheckBox27.Text = StringLookup.uh("0ĳ")
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(115, 197)
        Me.CheckBox26.Name = StringLookup.uh("")
        Me.CheckBox26.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox26.TabIndex = 75
        Me.CheckBox26.Text = StringLookup.uh("0Ĳ")
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(167, 38)
        Me.CheckBox25.Name = StringLookup.uh("")
        Me.CheckBox25.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox25.TabIndex = 74
        Me.CheckBox25.Text = StringLookup.uh("0ĵ")
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(167, 61)
        Me.CheckBox24.Name = StringLookup.uh("")
        Me.CheckBox24.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox24.TabIndex = 73
        Me.CheckBox24.Text = StringLookup.uh("0Ĵ")
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(167, 84)
        Me.CheckBox23.Name = StringLookup.uh("")
        Me.CheckBox23.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox23.TabIndex = 72
        Me.CheckBox23.Text = StringLookup.uh("0ķ")
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(167, 107)
        Me.CheckBox22.Name = StringLookup.uh("")
        Me.CheckBox22.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox22.TabIndex = 71
        Me.CheckBox22.Text = StringLookup.uh("0Ķ")
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(167, 130)
        Me.CheckBox21.Name = StringLookup.uh("")
        Me.CheckBox21.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox21.TabIndex = 70
        Me.CheckBox21.Text = StringLookup.uh("0Ĺ")
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(167, 152)
        Me.CheckBox20.Name = StringLookup.uh("")
        Me.CheckBox20.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox20.TabIndex = 69
        Me.CheckBox20.Text = StringLookup.uh("0ĸ")
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(167, 175)
        Me.CheckBox19.Name = StringLookup.uh("")
        Me.CheckBox19.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox19.TabIndex = 68
        Me.CheckBox19.Text = StringLookup.uh("1ı")
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(167, 197)
        Me.CheckBox18.Name = StringLookup.uh("")
        Me.CheckBox18.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox18.TabIndex = 67
        Me.CheckBox18.Text = StringLookup.uh("1İ")
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(115, 38)
        Me.CheckBox33.Name = StringLookup.uh("")
        Me.CheckBox33.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox33.TabIndex = 66
        Me.CheckBox33.Text = StringLookup.uh("3ķ")
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(58, 198)
        Me.CheckBox34.Name = StringLookup.uh("")
        Me.CheckBox34.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox34.TabIndex = 65
        Me.CheckBox34.Text = StringLookup.uh("3Ĵ")
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Location = New System.Drawing.Point(58, 175)
        Me.CheckBox35.Name = StringLookup.uh("")
        Me.CheckBox35.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox35.TabIndex = 64
        Me.CheckBox35.Text = StringLookup.uh("3ĵ")
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Location = New System.Drawing.Point(58, 152)
        Me.CheckBox36.Name = StringLookup.uh("")
        Me.CheckBox36.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox36.TabIndex = 63
        Me.CheckBox36.Text = StringLookup.uh("3Ĳ")
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.Location = New System.Drawing.Point(58, 129)
        Me.CheckBox37.Name = StringLookup.uh("")
        Me.CheckBox37.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox37.TabIndex = 62
        Me.CheckBox37.Text = StringLookup.uh("3ĳ")
        Me.CheckBox37.UseVisualStyleBackColor = True
        '
        'CheckBox38
        '
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.Location = New System.Drawing.Point(58, 106)
        Me.CheckBox38.Name = StringLookup.uh("")
        Me.CheckBox38.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox38.TabIndex = 61
        Me.CheckBox38.Text = StringLookup.uh("3İ")
        Me.CheckBox38.UseVisualStyleBackColor = True
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.Location = New System.Drawing.Point(58, 83)
        Me.CheckBox39.Name = StringLookup.uh("")
        Me.CheckBox39.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox39.TabIndex = 60
        Me.CheckBox39.Text = StringLookup.uh("3ı")
        Me.CheckBox39.UseVisualStyleBackColor = True
        '
        'CheckBox40
        '
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.Location = New System.Drawing.Point(58, 60)
        Me.CheckBox40.Name = StringLookup.uh("")
        Me.CheckBox40.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox40.TabIndex = 59
        Me.CheckBox40.Text = StringLookup.uh("8")
        Me.CheckBox40.UseVisualStyleBackColor = True
        '
        'CheckBox41
        '
        Me.CheckBox41.AutoSize = True
        Me.CheckBox41.Location = New System.Drawing.Point(58, 38)
        Me.CheckBox41.Name = StringLookup.uh("")
        Me.CheckBox41.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox41.TabIndex = 58
        Me.CheckBox41.Text = StringLookup.uh("9")
        Me.CheckBox41.UseVisualStyleBackColor = True
        '
        'CheckBox42
        '
        Me.CheckBox42.AutoSize = True
        Me.CheckBox42.Location = New System.Drawing.Point(9, 198)
        Me.CheckBox42.Name = StringLookup.uh("")
        Me.CheckBox42.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox42.TabIndex = 57
        Me.CheckBox42.Text = StringLookup.uh("6")
        Me.CheckBox42.UseVisualStyleBackColor = True
        '
        'CheckBox43
        '
        Me.CheckBox43.AutoSize = True
        Me.CheckBox43.Location = New System.Drawing.Point(9, 175)
        Me.CheckBox43.Name = StringLookup.uh("")
        Me.CheckBox43.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox43.TabIndex = 56
        Me.CheckBox43.Text = StringLookup.uh("7")
        Me.CheckBox43.UseVisualStyleBackColor = True
        '
        'CheckBox44
        '
        Me.CheckBox44.AutoSize = True
        Me.CheckBox44.Location = New System.Drawing.Point(9, 152)
        Me.CheckBox44.Name = StringLookup.uh("")
        Me.CheckBox44.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox44.TabIndex = 55
        Me.CheckBox44.Text = StringLookup.uh("4")
        Me.CheckBox44.UseVisualStyleBackColor = True
        '
        'CheckBox45
        '
        Me.CheckBox45.AutoSize = True
        Me.CheckBox45.Location = New System.Drawing.Point(9, 129)
        Me.CheckBox45.Name = StringLookup.uh("")
        Me.CheckBox45.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox45.TabIndex = 54
        Me.CheckBox45.Text = StringLookup.uh("5")
        Me.CheckBox45.UseVisualStyleBackColor = True
        '
        'CheckBox46
        '
        Me.CheckBox46.AutoSize = True
        Me.CheckBox46.Location = New System.Drawing.Point(9, 106)
        Me.CheckBox46.Name = StringLookup.uh("")
        Me.CheckBox46.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox46.TabIndex = 53
        Me.CheckBox46.Text = StringLookup.uh("2")
        Me.CheckBox46.UseVisualStyleBackColor = True
        '
        'CheckBox47
        '
        Me.CheckBox47.AutoSize = True
        Me.CheckBox47.Location = New System.Drawing.Point(9, 83)
        Me.CheckBox47.Name = StringLookup.uh("")
        Me.CheckBox47.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox47.TabIndex = 52
        Me.CheckBox47.Text = StringLookup.uh("3")
        Me.CheckBox47.UseVisualStyleBackColor = True
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.Location = New System.Drawing.Point(9, 60)
        Me.CheckBox48.Name = StringLookup.uh("")
        Me.CheckBox48.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox48.TabIndex = 51
        Me.CheckBox48.Text = StringLookup.uh("0")
        Me.CheckBox48.UseVisualStyleBackColor = True
        '
        'CheckBox49
        '
        Me.CheckBox49.AutoSize = True
        Me.CheckBox49.Location = New System.Drawing.Point(9, 38)
        Me.CheckBox49.Name = StringLookup.uh("")
        Me.CheckBox49.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox49.TabIndex = 50
        Me.CheckBox49.Text = StringLookup.uh("1")
        Me.CheckBox49.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 269)
        Me.Button1.Name = StringLookup.uh("")
        Me.Button1.Size = New System.Drawing.Size(90, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = StringLookup.uh("")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(118, 269)
        Me.Button2.Name = StringLookup.uh("")
        Me.Button2.Size = New System.Drawing.Size(90, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = StringLookup.uh("")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 13)
        Me.Label1.Name = StringLookup.uh("")
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = StringLookup.uh("")
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(143, 10)
        Me.TextBox1.Name = StringLookup.uh("")
        Me.TextBox1.Size = New System.Drawing.Size(262, 20)
        Me.TextBox1.TabIndex = 85
        Me.TextBox1.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = StringLookup.uh("")
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(419, 251)
        Me.TabControl1.TabIndex = 86
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.CheckBox49)
        Me.TabPage1.Controls.Add(Me.CheckBox48)
        Me.TabPage1.Controls.Add(Me.CheckBox47)
        Me.TabPage1.Controls.Add(Me.CheckBox46)
        Me.TabPage1.Controls.Add(Me.CheckBox32)
        Me.TabPage1.Controls.Add(Me.CheckBox45)
        Me.TabPage1.Controls.Add(Me.CheckBox31)
        Me.TabPage1.Controls.Add(Me.CheckBox44)
        Me.TabPage1.Controls.Add(Me.CheckBox30)
        Me.TabPage1.Controls.Add(Me.CheckBox43)
        Me.TabPage1.Controls.Add(Me.CheckBox29)
        Me.TabPage1.Controls.Add(Me.CheckBox42)
        Me.TabPage1.Controls.Add(Me.CheckBox28)
        Me.TabPage1.Controls.Add(Me.CheckBox41)
        Me.TabPage1.Controls.Add(Me.CheckBox27)
        Me.TabPage1.Controls.Add(Me.CheckBox40)
        Me.TabPage1.Controls.Add(Me.CheckBox26)
        Me.TabPage1.Controls.Add(Me.CheckBox39)
        Me.TabPage1.Controls.Add(Me.CheckBox25)
        Me.TabPage1.Controls.Add(Me.CheckBox38)
        Me.TabPage1.Controls.Add(Me.CheckBox24)
        Me.TabPage1.Controls.Add(Me.CheckBox37)
        Me.TabPage1.Controls.Add(Me.CheckBox23)
        Me.TabPage1.Controls.Add(Me.CheckBox36)
        Me.TabPage1.Controls.Add(Me.CheckBox22)
        Me.TabPage1.Controls.Add(Me.CheckBox35)
        Me.TabPage1.Controls.Add(Me.CheckBox21)
        Me.TabPage1.Controls.Add(Me.CheckBox34)
        Me.TabPage1.Controls.Add(Me.CheckBox20)
        Me.TabPage1.Controls.Add(Me.CheckBox33)
        Me.TabPage1.Controls.Add(Me.CheckBox19)
        Me.TabPage1.Controls.Add(Me.CheckBox18)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = StringLookup.uh("")
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(411, 225)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = StringLookup.uh("Iūɨͣѭ")
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox0)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox1)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox2)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox3)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox17)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox4)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox18)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox5)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox19)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox6)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox20)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox7)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox21)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox8)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox22)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox9)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox23)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox10)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox24)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox11)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox25)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox12)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox26)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox13)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox27)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox14)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox28)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox15)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox29)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox16)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox30)
        Me.TabPage2.Controls.Add(Me.Partner1CheckBox31)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = StringLookup.uh("")
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(411, 225)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = StringLookup.uh("")
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 13)
        Me.Label2.Name = StringLookup.uh("")
        Me.Label2.Size = New System.Drawing.Size(170, 13)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = StringLookup.uh("")
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(182, 10)
        Me.TextBox2.Name = StringLookup.uh("")
        Me.TextBox2.Size = New System.Drawing.Size(223, 20)
        Me.TextBox2.TabIndex = 119
        Me.TextBox2.Visible = False
        '
        'Partner1CheckBox0
        '
        Me.Partner1CheckBox0.AutoSize = True
        Me.Partner1CheckBox0.Location = New System.Drawing.Point(9, 38)
        Me.Partner1CheckBox0.Name = StringLookup.uh("")
        Me.Partner1CheckBox0.Size = New System.Drawing.Size(32, 17)
        Me.Partner1CheckBox0.TabIndex = 86
        Me.Partner1CheckBox0.Text = StringLookup.uh("1")
        Me.Partner1CheckBox0.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox1
        '
        Me.Partner1CheckBox1.AutoSize = True
        Me.Partner1CheckBox1.Location = New System.Drawing.Point(9, 60)
        Me.Partner1CheckBox1.Name = StringLookup.uh("")
        Me.Partner1CheckBox1.Size = New System.Drawing.Size(32, 17)
        Me.Partner1CheckBox1.TabIndex = 87
        Me.Partner1CheckBox1.Text = StringLookup.uh("0")
        Me.Partner1CheckBox1.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox2
        '
        Me.Partner1CheckBox2.AutoSize = True
        Me.Partner1CheckBox2.Location = New System.Drawing.Point(9, 83)
        Me.Partner1CheckBox2.Name = StringLookup.uh("")
        Me.Partner1CheckBox2.Size = New System.Drawing.Size(32, 17)
        Me.Partner1CheckBox2.TabIndex = 88
        Me.Partner1CheckBox2.Text = StringLookup.uh("3")
        Me.Partner1CheckBox2.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox3
        '
        Me.Partner1CheckBox3.AutoSize = True
        Me.Partner1CheckBox3.Location = New System.Drawing.Point(9, 106)
        Me.Partner1CheckBox3.Name = StringLookup.uh("")
        Me.Partner1CheckBox3.Size = New System.Drawing.Size(32, 17)
        Me.Partner1CheckBox3.TabIndex = 89
        Me.Partner1CheckBox3.Text = StringLookup.uh("2")
        Me.Partner1CheckBox3.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox17
        '
        Me.Partner1CheckBox17.AutoSize = True
        Me.Partner1CheckBox17.Location = New System.Drawing.Point(115, 60)
        Me.Partner1CheckBox17.Name = StringLookup.uh("")
        Me.Partner1CheckBox17.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox17.TabIndex = 117
        Me.Partner1CheckBox17.Text = StringLookup.uh("3Ķ")
        Me.Partner1CheckBox17.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox4
        '
        Me.Partner1CheckBox4.AutoSize = True
        Me.Partner1CheckBox4.Location = New System.Drawing.Point(9, 129)
        Me.Partner1CheckBox4.Name = StringLookup.uh("")
        Me.Partner1CheckBox4.Size = New System.Drawing.Size(32, 17)
        Me.Partner1CheckBox4.TabIndex = 90
        Me.Partner1CheckBox4.Text = StringLookup.uh("5")
        Me.Partner1CheckBox4.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox18
        '
        Me.Partner1CheckBox18.AutoSize = True
        Me.Partner1CheckBox18.Location = New System.Drawing.Point(115, 83)
        Me.Partner1CheckBox18.Name = StringLookup.uh("")
        Me.Partner1CheckBox18.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox18.TabIndex = 116
        Me.Partner1CheckBox18.Text = StringLookup.uh("3Ĺ")
        Me.Partner1CheckBox18.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox5
        '
        Me.Partner1CheckBox5.AutoSize = True
        Me.Partner1CheckBox5.Location = New System.Drawing.Point(9, 152)
        Me.Partner1CheckBox5.Name = StringLookup.uh("")
        Me.Partner1CheckBox5.Size = New System.Drawing.Size(32, 17)
        Me.Partner1CheckBox5.TabIndex = 91
        Me.Partner1CheckBox5.Text = StringLookup.uh("4")
        Me.Partner1CheckBox5.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox19
        '
        Me.Partner1CheckBox19.AutoSize = True
        Me.Partner1CheckBox19.Location = New System.Drawing.Point(115, 106)
        Me.Partner1CheckBox19.Name = StringLookup.uh("")
        Me.Partner1CheckBox19.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox19.TabIndex = 115
        Me.Partner1CheckBox19.Text = StringLookup.uh("3ĸ")
        Me.Partner1CheckBox19.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox6
        '
        Me.Partner1CheckBox6.AutoSize = True
        Me.Partner1CheckBox6.Location = New System.Drawing.Point(9, 175)
        Me.Partner1CheckBox6.Name = StringLookup.uh("")
        Me.Partner1CheckBox6.Size = New System.Drawing.Size(32, 17)
        Me.Partner1CheckBox6.TabIndex = 92
        Me.Partner1CheckBox6.Text = StringLookup.uh("7")
        Me.Partner1CheckBox6.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox20
        '
        Me.Partner1CheckBox20.AutoSize = True
        Me.Partner1CheckBox20.Location = New System.Drawing.Point(115, 129)
        Me.Partner1CheckBox20.Name = StringLookup.uh("")
        Me.Partner1CheckBox20.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox20.TabIndex = 114
        Me.Partner1CheckBox20.Text = StringLookup.uh("0ı")
        Me.Partner1CheckBox20.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox7
        '
        Me.Partner1CheckBox7.AutoSize = True
        Me.Partner1CheckBox7.Location = New System.Drawing.Point(9, 198)
        Me.Partner1CheckBox7.Name = StringLookup.uh("")
        Me.Partner1CheckBox7.Size = New System.Drawing.Size(32, 17)
        Me.Partner1CheckBox7.TabIndex = 93
        Me.Partner1CheckBox7.Text = StringLookup.uh("6")
        Me.Partner1CheckBox7.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox21
        '
        Me.Partner1CheckBox21.AutoSize = True
        Me.Partner1CheckBox21.Location = New System.Drawing.Point(115, 152)
        Me.Partner1CheckBox21.Name = StringLookup.uh("")
        Me.Partner1CheckBox21.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox21.TabIndex = 113
        Me.Partner1CheckBox21.Text = StringLookup.uh("0İ")
        Me.Partner1CheckBox21.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox8
        '
        Me.Partner1CheckBox8.AutoSize = True
        Me.Partner1CheckBox8.Location = New System.Drawing.Point(58, 38)
        Me.Partner1CheckBox8.Name = StringLookup.uh("")
        Me.Partner1CheckBox8.Size = New System.Drawing.Size(32, 17)
        Me.Partner1CheckBox8.TabIndex = 94
        Me.Partner1CheckBox8.Text = StringLookup.uh("9")
        Me.Partner1CheckBox8.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox22
        '
        Me.Partner1CheckBox22.AutoSize = True
        Me.Partner1CheckBox22.Location = New System.Drawing.Point(115, 175)
        Me.Partner1CheckBox22.Name = StringLookup.uh("")
        Me.Partner1CheckBox22.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox22.TabIndex = 112
        Me.Partner1CheckBox22.Text = StringLookup.uh("0ĳ")
        Me.Partner1CheckBox22.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox9
        '
        Me.Partner1CheckBox9.AutoSize = True
        Me.Partner1CheckBox9.Location = New System.Drawing.Point(58, 60)
        Me.Partner1CheckBox9.Name = StringLookup.uh("")
        Me.Partner1CheckBox9.Size = New System.Drawing.Size(32, 17)
        Me.Partner1CheckBox9.TabIndex = 95
        Me.Partner1CheckBox9.Text = StringLookup.uh("8")
        Me.Partner1CheckBox9.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox23
        '
        Me.Partner1CheckBox23.AutoSize = True
        Me.Partner1CheckBox23.Location = New System.Drawing.Point(115, 197)
        Me.Partner1CheckBox23.Name = StringLookup.uh("")
        Me.Partner1CheckBox23.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox23.TabIndex = 111
        Me.Partner1CheckBox23.Text = StringLookup.uh("0Ĳ")
        Me.Partner1CheckBox23.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox10
        '
        Me.Partner1CheckBox10.AutoSize = True
        Me.Partner1CheckBox10.Location = New System.Drawing.Point(58, 83)
        Me.Partner1CheckBox10.Name = StringLookup.uh("")
        Me.Partner1CheckBox10.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox10.TabIndex = 96
        Me.Partner1CheckBox10.Text = StringLookup.uh("3ı")
        Me.Partner1CheckBox10.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox24
        '
        Me.Partner1CheckBox24.AutoSize = True
        Me.Partner1CheckBox24.Location = New System.Drawing.Point(167, 38)
        Me.Partner1CheckBox24.Name = StringLookup.uh("")
        Me.Partner1CheckBox24.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox24.TabIndex = 110
        Me.Partner1CheckBox24.Text = StringLookup.uh("0ĵ")
        Me.Partner1CheckBox24.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox11
        '
        Me.Partner1CheckBox11.AutoSize = True
        Me.Partner1CheckBox11.Location = New System.Drawing.Point(58, 106)
        Me.Partner1CheckBox11.Name = StringLookup.uh("")
        Me.Partner1CheckBox11.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox11.TabIndex = 97
        Me.Partner1CheckBox11.Text = StringLookup.uh("3İ")
        Me.Partner1CheckBox11.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox25
        '
        Me.Partner1CheckBox25.AutoSize = True
        Me.Partner1CheckBox25.Location = New System.Drawing.Point(167, 61)
        Me.Partner1CheckBox25.Name = StringLookup.uh("")
        Me.Partner1CheckBox25.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox25.TabIndex = 109
        Me.Partner1CheckBox25.Text = StringLookup.uh("0Ĵ")
        Me.Partner1CheckBox25.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox12
        '
        Me.Partner1CheckBox12.AutoSize = True
        Me.Partner1CheckBox12.Location = New System.Drawing.Point(58, 129)
        Me.Partner1CheckBox12.Name = StringLookup.uh("")
        Me.Partner1CheckBox12.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox12.TabIndex = 98
        Me.Partner1CheckBox12.Text = StringLookup.uh("3ĳ")
        Me.Partner1CheckBox12.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox26
        '
        Me.Partner1CheckBox26.AutoSize = True
        Me.Partner1CheckBox26.Location = New System.Drawing.Point(167, 84)
        Me.Partner1CheckBox26.Name = StringLookup.uh("")
        Me.Partner1CheckBox26.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox26.TabIndex = 108
        Me.Partner1CheckBox26.Text = StringLookup.uh("0ķ")
        Me.Partner1CheckBox26.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox13
        '
        Me.Partner1CheckBox13.AutoSize = True
        Me.Partner1CheckBox13.Location = New System.Drawing.Point(58, 152)
        Me.Partner1CheckBox13.Name = StringLookup.uh("")
        Me.Partner1CheckBox13.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox13.TabIndex = 99
        Me.Partner1CheckBox13.Text = StringLookup.uh("3Ĳ")
        Me.Partner1CheckBox13.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox27
        '
        Me.Partner1CheckBox27.AutoSize = True
        Me.Partner1CheckBox27.Location = New System.Drawing.Point(167, 107)
        Me.Partner1CheckBox27.Name = StringLookup.uh("")
        Me.Partner1CheckBox27.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox27.TabIndex = 107
        Me.Partner1CheckBox27.Text = StringLookup.uh("0Ķ")
        Me.Partner1CheckBox27.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox14
        '
        Me.Partner1CheckBox14.AutoSize = True
        Me.Partner1CheckBox14.Location = New System.Drawing.Point(58, 175)
        Me.Partner1CheckBox14.Name = StringLookup.uh("")
        Me.Partner1CheckBox14.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox14.TabIndex = 100
        Me.Partner1CheckBox14.Text = StringLookup.uh("3ĵ")
        Me.Partner1CheckBox14.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox28
        '
        Me.Partner1CheckBox28.AutoSize = True
        Me.Partner1CheckBox28.Location = New System.Drawing.Point(167, 130)
        Me.Partner1CheckBox28.Name = StringLookup.uh("")
        Me.Partner1CheckBox28.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox28.TabIndex = 106
        Me.Partner1CheckBox28.Text = StringLookup.uh("0Ĺ")
        Me.Partner1CheckBox28.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox15
        '
        Me.Partner1CheckBox15.AutoSize = True
        Me.Partner1CheckBox15.Location = New System.Drawing.Point(58, 198)
        Me.Partner1CheckBox15.Name = StringLookup.uh("")
        Me.Partner1CheckBox15.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox15.TabIndex = 101
        Me.Partner1CheckBox15.Text = StringLookup.uh("3Ĵ")
        Me.Partner1CheckBox15.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox29
        '
        Me.Partner1CheckBox29.AutoSize = True
        Me.Partner1CheckBox29.Location = New System.Drawing.Point(167, 152)
        Me.Partner1CheckBox29.Name = StringLookup.uh("")
        Me.Partner1CheckBox29.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox29.TabIndex = 105
        Me.Partner1CheckBox29.Text = StringLookup.uh("0ĸ")
        Me.Partner1CheckBox29.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox16
        '
        Me.Partner1CheckBox16.AutoSize = True
        Me.Partner1CheckBox16.Location = New System.Drawing.Point(115, 38)
        Me.Partner1CheckBox16.Name = StringLookup.uh("")
        Me.Partner1CheckBox16.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox16.TabIndex = 102
        Me.Partner1CheckBox16.Text = StringLookup.uh("3ķ")
        Me.Partner1CheckBox16.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox30
        '
        Me.Partner1CheckBox30.AutoSize = True
        Me.Partner1CheckBox30.Location = New System.Drawing.Point(167, 175)
        Me.Partner1CheckBox30.Name = StringLookup.uh("")
        Me.Partner1CheckBox30.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox30.TabIndex = 104
        Me.Partner1CheckBox30.Text = StringLookup.uh("1ı")
        Me.Partner1CheckBox30.UseVisualStyleBackColor = True
        '
        'Partner1CheckBox31
        '
        Me.Partner1CheckBox31.AutoSize = True
        Me.Partner1CheckBox31.Location = New System.Drawing.Point(167, 197)
        Me.Partner1CheckBox31.Name = StringLookup.uh("")
        Me.Partner1CheckBox31.Size = New System.Drawing.Size(38, 17)
        Me.Partner1CheckBox31.TabIndex = 103
        Me.Partner1CheckBox31.Text = StringLookup.uh("1İ")
        Me.Partner1CheckBox31.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.TextBox3)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox0)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox1)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox2)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox3)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox17)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox4)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox18)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox5)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox19)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox6)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox20)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox7)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox21)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox8)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox22)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox9)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox23)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox10)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox24)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox11)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox25)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox12)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox26)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox13)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox27)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox14)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox28)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox15)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox29)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox16)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox30)
        Me.TabPage3.Controls.Add(Me.Partner2CheckBox31)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = StringLookup.uh("")
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(411, 225)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = StringLookup.uh("")
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 13)
        Me.Label3.Name = StringLookup.uh("")
        Me.Label3.Size = New System.Drawing.Size(170, 13)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = StringLookup.uh("")
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(182, 10)
        Me.TextBox3.Name = StringLookup.uh("")
        Me.TextBox3.Size = New System.Drawing.Size(223, 20)
        Me.TextBox3.TabIndex = 119
        Me.TextBox3.Visible = False
        '
        'Partner2CheckBox0
        '
        Me.Partner2CheckBox0.AutoSize = True
        Me.Partner2CheckBox0.Location = New System.Drawing.Point(9, 38)
        Me.Partner2CheckBox0.Name = StringLookup.uh("")
        Me.Partner2CheckBox0.Size = New System.Drawing.Size(32, 17)
        Me.Partner2CheckBox0.TabIndex = 86
        Me.Partner2CheckBox0.Text = StringLookup.uh("1")
        Me.Partner2CheckBox0.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox1
        '
        Me.Partner2CheckBox1.AutoSize = True
        Me.Partner2CheckBox1.Location = New System.Drawing.Point(9, 60)
        Me.Partner2CheckBox1.Name = StringLookup.uh("")
        Me.Partner2CheckBox1.Size = New System.Drawing.Size(32, 17)
        Me.Partner2CheckBox1.TabIndex = 87
        Me.Partner2CheckBox1.Text = StringLookup.uh("0")
        Me.Partner2CheckBox1.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox2
        '
        Me.Partner2CheckBox2.AutoSize = True
        Me.Partner2CheckBox2.Location = New System.Drawing.Point(9, 83)
        Me.Partner2CheckBox2.Name = StringLookup.uh("")
        Me.Partner2CheckBox2.Size = New System.Drawing.Size(32, 17)
        Me.Partner2CheckBox2.TabIndex = 88
        Me.Partner2CheckBox2.Text = StringLookup.uh("3")
        Me.Partner2CheckBox2.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox3
        '
        Me.Partner2CheckBox3.AutoSize = True
        Me.Partner2CheckBox3.Location = New System.Drawing.Point(9, 106)
        Me.Partner2CheckBox3.Name = StringLookup.uh("")
        Me.Partner2CheckBox3.Size = New System.Drawing.Size(32, 17)
        Me.Partner2CheckBox3.TabIndex = 89
        Me.Partner2CheckBox3.Text = StringLookup.uh("2")
        Me.Partner2CheckBox3.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox17
        '
        Me.Partner2CheckBox17.AutoSize = True
        Me.Partner2CheckBox17.Location = New System.Drawing.Point(115, 60)
        Me.Partner2CheckBox17.Name = StringLookup.uh("")
        Me.Partner2CheckBox17.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox17.TabIndex = 117
        Me.Partner2CheckBox17.Text = StringLookup.uh("3Ķ")
        Me.Partner2CheckBox17.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox4
        '
        Me.Partner2CheckBox4.AutoSize = True
        Me.Partner2CheckBox4.Location = New System.Drawing.Point(9, 129)
        Me.Partner2CheckBox4.Name = StringLookup.uh("")
        Me.Partner2CheckBox4.Size = New System.Drawing.Size(32, 17)
        Me.Partner2CheckBox4.TabIndex = 90
        Me.Partner2CheckBox4.Text = StringLookup.uh("5")
        Me.Partner2CheckBox4.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox18
        '
        Me.Partner2CheckBox18.AutoSize = True
        Me.Partner2CheckBox18.Location = New System.Drawing.Point(115, 83)
        Me.Partner2CheckBox18.Name = StringLookup.uh("")
        Me.Partner2CheckBox18.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox18.TabIndex = 116
        Me.Partner2CheckBox18.Text = StringLookup.uh("3Ĺ")
        Me.Partner2CheckBox18.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox5
        '
        Me.Partner2CheckBox5.AutoSize = True
        Me.Partner2CheckBox5.Location = New System.Drawing.Point(9, 152)
        Me.Partner2CheckBox5.Name = StringLookup.uh("")
        Me.Partner2CheckBox5.Size = New System.Drawing.Size(32, 17)
        Me.Partner2CheckBox5.TabIndex = 91
        Me.Partner2CheckBox5.Text = StringLookup.uh("4")
        Me.Partner2CheckBox5.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox19
        '
        Me.Partner2CheckBox19.AutoSize = True
        Me.Partner2CheckBox19.Location = New System.Drawing.Point(115, 106)
        Me.Partner2CheckBox19.Name = StringLookup.uh("")
        Me.Partner2CheckBox19.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox19.TabIndex = 115
        Me.Partner2CheckBox19.Text = StringLookup.uh("3ĸ")
        Me.Partner2CheckBox19.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox6
        '
        Me.Partner2CheckBox6.AutoSize = True
        Me.Partner2CheckBox6.Location = New System.Drawing.Point(9, 175)
        Me.Partner2CheckBox6.Name = StringLookup.uh("")
        Me.Partner2CheckBox6.Size = New System.Drawing.Size(32, 17)
        Me.Partner2CheckBox6.TabIndex = 92
        Me.Partner2CheckBox6.Text = StringLookup.uh("7")
        Me.Partner2CheckBox6.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox20
        '
        Me.Partner2CheckBox20.AutoSize = True
        Me.Partner2CheckBox20.Location = New System.Drawing.Point(115, 129)
        Me.Partner2CheckBox20.Name = StringLookup.uh("")
        Me.Partner2CheckBox20.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox20.TabIndex = 114
        Me.Partner2CheckBox20.Text = StringLookup.uh("0ı")
        Me.Partner2CheckBox20.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox7
        '
        Me.Partner2CheckBox7.AutoSize = True
        Me.Partner2CheckBox7.Location = New System.Drawing.Point(9, 198)
        Me.Partner2CheckBox7.Name = StringLookup.uh("")
        Me.Partner2CheckBox7.Size = New System.Drawing.Size(32, 17)
        Me.Partner2CheckBox7.TabIndex = 93
        Me.Partner2CheckBox7.Text = StringLookup.uh("6")
        Me.Partner2CheckBox7.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox21
        '
        Me.Partner2CheckBox21.AutoSize = True
        Me.Partner2CheckBox21.Location = New System.Drawing.Point(115, 152)
        Me.Partner2CheckBox21.Name = StringLookup.uh("")
        Me.Partner2CheckBox21.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox21.TabIndex = 113
        Me.Partner2CheckBox21.Text = StringLookup.uh("0İ")
        Me.Partner2CheckBox21.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox8
        '
        Me.Partner2CheckBox8.AutoSize = True
        Me.Partner2CheckBox8.Location = New System.Drawing.Point(58, 38)
        Me.Partner2CheckBox8.Name = StringLookup.uh("")
        Me.Partner2CheckBox8.Size = New System.Drawing.Size(32, 17)
        Me.Partner2CheckBox8.TabIndex = 94
        Me.Partner2CheckBox8.Text = StringLookup.uh("9")
        Me.Partner2CheckBox8.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox22
        '
        Me.Partner2CheckBox22.AutoSize = True
        Me.Partner2CheckBox22.Location = New System.Drawing.Point(115, 175)
        Me.Partner2CheckBox22.Name = StringLookup.uh("")
        Me.Partner2CheckBox22.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox22.TabIndex = 112
        Me.Partner2CheckBox22.Text = StringLookup.uh("0ĳ")
        Me.Partner2CheckBox22.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox9
        '
        Me.Partner2CheckBox9.AutoSize = True
        Me.Partner2CheckBox9.Location = New System.Drawing.Point(58, 60)
        Me.Partner2CheckBox9.Name = StringLookup.uh("")
        Me.Partner2CheckBox9.Size = New System.Drawing.Size(32, 17)
        Me.Partner2CheckBox9.TabIndex = 95
        Me.Partner2CheckBox9.Text = StringLookup.uh("8")
        Me.Partner2CheckBox9.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox23
        '
        Me.Partner2CheckBox23.AutoSize = True
        Me.Partner2CheckBox23.Location = New System.Drawing.Point(115, 197)
        Me.Partner2CheckBox23.Name = StringLookup.uh("")
        Me.Partner2CheckBox23.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox23.TabIndex = 111
        Me.Partner2CheckBox23.Text = StringLookup.uh("0Ĳ")
        Me.Partner2CheckBox23.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox10
        '
        Me.Partner2CheckBox10.AutoSize = True
        Me.Partner2CheckBox10.Location = New System.Drawing.Point(58, 83)
        Me.Partner2CheckBox10.Name = StringLookup.uh("")
        Me.Partner2CheckBox10.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox10.TabIndex = 96
        Me.Partner2CheckBox10.Text = StringLookup.uh("3ı")
        Me.Partner2CheckBox10.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox24
        '
        Me.Partner2CheckBox24.AutoSize = True
        Me.Partner2CheckBox24.Location = New System.Drawing.Point(167, 38)
        Me.Partner2CheckBox24.Name = StringLookup.uh("")
        Me.Partner2CheckBox24.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox24.TabIndex = 110
        Me.Partner2CheckBox24.Text = StringLookup.uh("0ĵ")
        Me.Partner2CheckBox24.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox11
        '
        Me.Partner2CheckBox11.AutoSize = True
        Me.Partner2CheckBox11.Location = New System.Drawing.Point(58, 106)
        Me.Partner2CheckBox11.Name = StringLookup.uh("")
        Me.Partner2CheckBox11.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox11.TabIndex = 97
        Me.Partner2CheckBox11.Text = StringLookup.uh("3İ")
        Me.Partner2CheckBox11.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox25
        '
        Me.Partner2CheckBox25.AutoSize = True
        Me.Partner2CheckBox25.Location = New System.Drawing.Point(167, 61)
        Me.Partner2CheckBox25.Name = StringLookup.uh("")
        Me.Partner2CheckBox25.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox25.TabIndex = 109
        Me.Partner2CheckBox25.Text = StringLookup.uh("0Ĵ")
        Me.Partner2CheckBox25.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox12
        '
        Me.Partner2CheckBox12.AutoSize = True
        Me.Partner2CheckBox12.Location = New System.Drawing.Point(58, 129)
        Me.Partner2CheckBox12.Name = StringLookup.uh("")
        Me.Partner2CheckBox12.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox12.TabIndex = 98
        Me.Partner2CheckBox12.Text = StringLookup.uh("3ĳ")
        Me.Partner2CheckBox12.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox26
        '
        Me.Partner2CheckBox26.AutoSize = True
        Me.Partner2CheckBox26.Location = New System.Drawing.Point(167, 84)
        Me.Partner2CheckBox26.Name = StringLookup.uh("")
        Me.Partner2CheckBox26.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox26.TabIndex = 108
        Me.Partner2CheckBox26.Text = StringLookup.uh("0ķ")
        Me.Partner2CheckBox26.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox13
        '
        Me.Partner2CheckBox13.AutoSize = True
        Me.Partner2CheckBox13.Location = New System.Drawing.Point(58, 152)
        Me.Partner2CheckBox13.Name = StringLookup.uh("")
        Me.Partner2CheckBox13.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox13.TabIndex = 99
        Me.Partner2CheckBox13.Text = StringLookup.uh("3Ĳ")
        Me.Partner2CheckBox13.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox27
        '
        Me.Partner2CheckBox27.AutoSize = True
        Me.Partner2CheckBox27.Location = New System.Drawing.Point(167, 107)
        Me.Partner2CheckBox27.Name = StringLookup.uh("")
        Me.Partner2CheckBox27.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox27.TabIndex = 107
        Me.Partner2CheckBox27.Text = StringLookup.uh("0Ķ")
        Me.Partner2CheckBox27.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox14
        '
        Me.Partner2CheckBox14.AutoSize = True
        Me.Partner2CheckBox14.Location = New System.Drawing.Point(58, 175)
        Me.Partner2CheckBox14.Name = StringLookup.uh("")
        Me.Partner2CheckBox14.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox14.TabIndex = 100
        Me.Partner2CheckBox14.Text = StringLookup.uh("3ĵ")
        Me.Partner2CheckBox14.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox28
        '
        Me.Partner2CheckBox28.AutoSize = True
        Me.Partner2CheckBox28.Location = New System.Drawing.Point(167, 130)
        Me.Partner2CheckBox28.Name = StringLookup.uh("")
        Me.Partner2CheckBox28.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox28.TabIndex = 106
        Me.Partner2CheckBox28.Text = StringLookup.uh("0Ĺ")
        Me.Partner2CheckBox28.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox15
        '
        Me.Partner2CheckBox15.AutoSize = True
        Me.Partner2CheckBox15.Location = New System.Drawing.Point(58, 198)
        Me.Partner2CheckBox15.Name = StringLookup.uh("")
        Me.Partner2CheckBox15.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox15.TabIndex = 101
        Me.Partner2CheckBox15.Text = StringLookup.uh("3Ĵ")
        Me.Partner2CheckBox15.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox29
        '
        Me.Partner2CheckBox29.AutoSize = True
        Me.Partner2CheckBox29.Location = New System.Drawing.Point(167, 152)
        Me.Partner2CheckBox29.Name = StringLookup.uh("")
        Me.Partner2CheckBox29.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox29.TabIndex = 105
        Me.Partner2CheckBox29.Text = StringLookup.uh("0ĸ")
        Me.Partner2CheckBox29.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox16
        '
        Me.Partner2CheckBox16.AutoSize = True
        Me.Partner2CheckBox16.Location = New System.Drawing.Point(115, 38)
        Me.Partner2CheckBox16.Name = StringLookup.uh("")
        Me.Partner2CheckBox16.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox16.TabIndex = 102
        Me.Partner2CheckBox16.Text = StringLookup.uh("3ķ")
        Me.Partner2CheckBox16.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox30
        '
        Me.Partner2CheckBox30.AutoSize = True
        Me.Partner2CheckBox30.Location = New System.Drawing.Point(167, 175)
        Me.Partner2CheckBox30.Name = StringLookup.uh("")
        Me.Partner2CheckBox30.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox30.TabIndex = 104
        Me.Partner2CheckBox30.Text = StringLookup.uh("1ı")
        Me.Partner2CheckBox30.UseVisualStyleBackColor = True
        '
        'Partner2CheckBox31
        '
        Me.Partner2CheckBox31.AutoSize = True
        Me.Partner2CheckBox31.Location = New System.Drawing.Point(167, 197)
        Me.Partner2CheckBox31.Name = StringLookup.uh("")
        Me.Partner2CheckBox31.Size = New System.Drawing.Size(38, 17)
        Me.Partner2CheckBox31.TabIndex = 103
        Me.Partner2CheckBox31.Text = StringLookup.uh("1İ")
        Me.Partner2CheckBox31.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.TextBox4)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox0)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox1)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox2)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox3)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox17)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox4)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox18)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox5)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox19)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox6)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox20)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox7)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox21)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox8)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox22)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox9)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox23)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox10)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox24)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox11)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox25)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox12)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox26)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox13)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox27)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox14)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox28)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox15)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox29)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox16)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox30)
        Me.TabPage4.Controls.Add(Me.Partner3CheckBox31)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = StringLookup.uh("")
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(411, 225)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = StringLookup.uh("")
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 13)
        Me.Label4.Name = StringLookup.uh("")
        Me.Label4.Size = New System.Drawing.Size(170, 13)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = StringLookup.uh("")
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(182, 10)
        Me.TextBox4.Name = StringLookup.uh("")
        Me.TextBox4.Size = New System.Drawing.Size(223, 20)
        Me.TextBox4.TabIndex = 119
        Me.TextBox4.Visible = False
        '
        'Partner3CheckBox0
        '
        Me.Partner3CheckBox0.AutoSize = True
        Me.Partner3CheckBox0.Location = New System.Drawing.Point(9, 38)
        Me.Partner3CheckBox0.Name = StringLookup.uh("")
        Me.Partner3CheckBox0.Size = New System.Drawing.Size(32, 17)
        Me.Partner3CheckBox0.TabIndex = 86
        Me.Partner3CheckBox0.Text = StringLookup.uh("1")
        Me.Partner3CheckBox0.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox1
        '
        Me.Partner3CheckBox1.AutoSize = True
        Me.Partner3CheckBox1.Location = New System.Drawing.Point(9, 60)
        Me.Partner3CheckBox1.Name = StringLookup.uh("")
        Me.Partner3CheckBox1.Size = New System.Drawing.Size(32, 17)
        Me.Partner3CheckBox1.TabIndex = 87
        Me.Partner3CheckBox1.Text = StringLookup.uh("0")
        Me.Partner3CheckBox1.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox2
        '
        Me.Partner3CheckBox2.AutoSize = True
        Me.Partner3CheckBox2.Location = New System.Drawing.Point(9, 83)
        Me.Partner3CheckBox2.Name = StringLookup.uh("")
        Me.Partner3CheckBox2.Size = New System.Drawing.Size(32, 17)
        Me.Partner3CheckBox2.TabIndex = 88
        Me.Partner3CheckBox2.Text = StringLookup.uh("3")
        Me.Partner3CheckBox2.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox3
        '
        Me.Partner3CheckBox3.AutoSize = True
        Me.Partner3CheckBox3.Location = New System.Drawing.Point(9, 106)
        Me.Partner3CheckBox3.Name = StringLookup.uh("")
        Me.Partner3CheckBox3.Size = New System.Drawing.Size(32, 17)
        Me.Partner3CheckBox3.TabIndex = 89
        Me.Partner3CheckBox3.Text = StringLookup.uh("2")
        Me.Partner3CheckBox3.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox17
        '
        Me.Partner3CheckBox17.AutoSize = True
        Me.Partner3CheckBox17.Location = New System.Drawing.Point(115, 60)
        Me.Partner3CheckBox17.Name = StringLookup.uh("")
        Me.Partner3CheckBox17.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox17.TabIndex = 117
        Me.Partner3CheckBox17.Text = StringLookup.uh("3Ķ")
        Me.Partner3CheckBox17.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox4
        '
        Me.Partner3CheckBox4.AutoSize = True
        Me.Partner3CheckBox4.Location = New System.Drawing.Point(9, 129)
        Me.Partner3CheckBox4.Name = StringLookup.uh("")
        Me.Partner3CheckBox4.Size = New System.Drawing.Size(32, 17)
        Me.Partner3CheckBox4.TabIndex = 90
        Me.Partner3CheckBox4.Text = StringLookup.uh("5")
        Me.Partner3CheckBox4.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox18
        '
        Me.Partner3CheckBox18.AutoSize = True
        Me.Partner3CheckBox18.Location = New System.Drawing.Point(115, 83)
        Me.Partner3CheckBox18.Name = StringLookup.uh("")
        Me.Partner3CheckBox18.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox18.TabIndex = 116
        Me.Partner3CheckBox18.Text = StringLookup.uh("3Ĺ")
        Me.Partner3CheckBox18.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox5
        '
        Me.Partner3CheckBox5.AutoSize = True
        Me.Partner3CheckBox5.Location = New System.Drawing.Point(9, 152)
        Me.Partner3CheckBox5.Name = StringLookup.uh("")
        Me.Partner3CheckBox5.Size = New System.Drawing.Size(32, 17)
        Me.Partner3CheckBox5.TabIndex = 91
        Me.Partner3CheckBox5.Text = StringLookup.uh("4")
        Me.Partner3CheckBox5.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox19
        '
        Me.Partner3CheckBox19.AutoSize = True
        Me.Partner3CheckBox19.Location = New System.Drawing.Point(115, 106)
        Me.Partner3CheckBox19.Name = StringLookup.uh("")
        Me.Partner3CheckBox19.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox19.TabIndex = 115
        Me.Partner3CheckBox19.Text = StringLookup.uh("3ĸ")
        Me.Partner3CheckBox19.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox6
        '
        Me.Partner3CheckBox6.AutoSize = True
        Me.Partner3CheckBox6.Location = New System.Drawing.Point(9, 175)
        Me.Partner3CheckBox6.Name = StringLookup.uh("")
        Me.Partner3CheckBox6.Size = New System.Drawing.Size(32, 17)
        Me.Partner3CheckBox6.TabIndex = 92
        Me.Partner3CheckBox6.Text = StringLookup.uh("7")
        Me.Partner3CheckBox6.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox20
        '
        Me.Partner3CheckBox20.AutoSize = True
        Me.Partner3CheckBox20.Location = New System.Drawing.Point(115, 129)
        Me.Partner3CheckBox20.Name = StringLookup.uh("")
        Me.Partner3CheckBox20.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox20.TabIndex = 114
        Me.Partner3CheckBox20.Text = StringLookup.uh("0ı")
        Me.Partner3CheckBox20.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox7
        '
        Me.Partner3CheckBox7.AutoSize = True
        Me.Partner3CheckBox7.Location = New System.Drawing.Point(9, 198)
        Me.Partner3CheckBox7.Name = StringLookup.uh("")
        Me.Partner3CheckBox7.Size = New System.Drawing.Size(32, 17)
        Me.Partner3CheckBox7.TabIndex = 93
        Me.Partner3CheckBox7.Text = StringLookup.uh("6")
        Me.Partner3CheckBox7.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox21
        '
        Me.Partner3CheckBox21.AutoSize = True
        Me.Partner3CheckBox21.Location = New System.Drawing.Point(115, 152)
        Me.Partner3CheckBox21.Name = StringLookup.uh("")
        Me.Partner3CheckBox21.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox21.TabIndex = 113
        Me.Partner3CheckBox21.Text = StringLookup.uh("0İ")
        Me.Partner3CheckBox21.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox8
        '
        Me.Partner3CheckBox8.AutoSize = True
        Me.Partner3CheckBox8.Location = New System.Drawing.Point(58, 38)
        Me.Partner3CheckBox8.Name = StringLookup.uh("")
        Me.Partner3CheckBox8.Size = New System.Drawing.Size(32, 17)
        Me.Partner3CheckBox8.TabIndex = 94
        Me.Partner3CheckBox8.Text = StringLookup.uh("9")
        Me.Partner3CheckBox8.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox22
        '
        Me.Partner3CheckBox22.AutoSize = True
        Me.Partner3CheckBox22.Location = New System.Drawing.Point(115, 175)
        Me.Partner3CheckBox22.Name = StringLookup.uh("")
        Me.Partner3CheckBox22.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox22.TabIndex = 112
        Me.Partner3CheckBox22.Text = StringLookup.uh("0ĳ")
        Me.Partner3CheckBox22.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox9
        '
        Me.Partner3CheckBox9.AutoSize = True
        Me.Partner3CheckBox9.Location = New System.Drawing.Point(58, 60)
        Me.Partner3CheckBox9.Name = StringLookup.uh("")
        Me.Partner3CheckBox9.Size = New System.Drawing.Size(32, 17)
        Me.Partner3CheckBox9.TabIndex = 95
        Me.Partner3CheckBox9.Text = StringLookup.uh("8")
        Me.Partner3CheckBox9.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox23
        '
        Me.Partner3CheckBox23.AutoSize = True
        Me.Partner3CheckBox23.Location = New System.Drawing.Point(115, 197)
        Me.Partner3CheckBox23.Name = StringLookup.uh("")
        Me.Partner3CheckBox23.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox23.TabIndex = 111
        Me.Partner3CheckBox23.Text = StringLookup.uh("0Ĳ")
        Me.Partner3CheckBox23.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox10
        '
        Me.Partner3CheckBox10.AutoSize = True
        Me.Partner3CheckBox10.Location = New System.Drawing.Point(58, 83)
        Me.Partner3CheckBox10.Name = StringLookup.uh("")
        Me.Partner3CheckBox10.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox10.TabIndex = 96
        Me.Partner3CheckBox10.Text = StringLookup.uh("3ı")
        Me.Partner3CheckBox10.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox24
        '
        Me.Partner3CheckBox24.AutoSize = True
        Me.Partner3CheckBox24.Location = New System.Drawing.Point(167, 38)
        Me.Partner3CheckBox24.Name = StringLookup.uh("")
        Me.Partner3CheckBox24.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox24.TabIndex = 110
        Me.Partner3CheckBox24.Text = StringLookup.uh("0ĵ")
        Me.Partner3CheckBox24.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox11
        '
        Me.Partner3CheckBox11.AutoSize = True
        Me.Partner3CheckBox11.Location = New System.Drawing.Point(58, 106)
        Me.Partner3CheckBox11.Name = StringLookup.uh("")
        Me.Partner3CheckBox11.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox11.TabIndex = 97
        Me.Partner3CheckBox11.Text = StringLookup.uh("3İ")
        Me.Partner3CheckBox11.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox25
        '
        Me.Partner3CheckBox25.AutoSize = True
        Me.Partner3CheckBox25.Location = New System.Drawing.Point(167, 61)
        Me.Partner3CheckBox25.Name = StringLookup.uh("")
        Me.Partner3CheckBox25.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox25.TabIndex = 109
        Me.Partner3CheckBox25.Text = StringLookup.uh("0Ĵ")
        Me.Partner3CheckBox25.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox12
        '
        Me.Partner3CheckBox12.AutoSize = True
        Me.Partner3CheckBox12.Location = New System.Drawing.Point(58, 129)
        Me.Partner3CheckBox12.Name = StringLookup.uh("")
        Me.Partner3CheckBox12.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox12.TabIndex = 98
        Me.Partner3CheckBox12.Text = StringLookup.uh("3ĳ")
        Me.Partner3CheckBox12.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox26
        '
        Me.Partner3CheckBox26.AutoSize = True
        Me.Partner3CheckBox26.Location = New System.Drawing.Point(167, 84)
        Me.Partner3CheckBox26.Name = StringLookup.uh("")
        Me.Partner3CheckBox26.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox26.TabIndex = 108
        Me.Partner3CheckBox26.Text = StringLookup.uh("0ķ")
        Me.Partner3CheckBox26.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox13
        '
        Me.Partner3CheckBox13.AutoSize = True
        Me.Partner3CheckBox13.Location = New System.Drawing.Point(58, 152)
        Me.Partner3CheckBox13.Name = StringLookup.uh("")
        Me.Partner3CheckBox13.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox13.TabIndex = 99
        Me.Partner3CheckBox13.Text = StringLookup.uh("3Ĳ")
        Me.Partner3CheckBox13.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox27
        '
        Me.Partner3CheckBox27.AutoSize = True
        Me.Partner3CheckBox27.Location = New System.Drawing.Point(167, 107)
        Me.Partner3CheckBox27.Name = StringLookup.uh("")
        Me.Partner3CheckBox27.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox27.TabIndex = 107
        Me.Partner3CheckBox27.Text = StringLookup.uh("0Ķ")
        Me.Partner3CheckBox27.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox14
        '
        Me.Partner3CheckBox14.AutoSize = True
        Me.Partner3CheckBox14.Location = New System.Drawing.Point(58, 175)
        Me.Partner3CheckBox14.Name = StringLookup.uh("")
        Me.Partner3CheckBox14.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox14.TabIndex = 100
        Me.Partner3CheckBox14.Text = StringLookup.uh("3ĵ")
        Me.Partner3CheckBox14.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox28
        '
        Me.Partner3CheckBox28.AutoSize = True
        Me.Partner3CheckBox28.Location = New System.Drawing.Point(167, 130)
        Me.Partner3CheckBox28.Name = StringLookup.uh("")
        Me.Partner3CheckBox28.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox28.TabIndex = 106
        Me.Partner3CheckBox28.Text = StringLookup.uh("0Ĺ")
        Me.Partner3CheckBox28.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox15
        '
        Me.Partner3CheckBox15.AutoSize = True
        Me.Partner3CheckBox15.Location = New System.Drawing.Point(58, 198)
        Me.Partner3CheckBox15.Name = StringLookup.uh("")
        Me.Partner3CheckBox15.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox15.TabIndex = 101
        Me.Partner3CheckBox15.Text = StringLookup.uh("3Ĵ")
        Me.Partner3CheckBox15.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox29
        '
        Me.Partner3CheckBox29.AutoSize = True
        Me.Partner3CheckBox29.Location = New System.Drawing.Point(167, 152)
        Me.Partner3CheckBox29.Name = StringLookup.uh("")
        Me.Partner3CheckBox29.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox29.TabIndex = 105
        Me.Partner3CheckBox29.Text = StringLookup.uh("0ĸ")
        Me.Partner3CheckBox29.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox16
        '
        Me.Partner3CheckBox16.AutoSize = True
        Me.Partner3CheckBox16.Location = New System.Drawing.Point(115, 38)
        Me.Partner3CheckBox16.Name = StringLookup.uh("")
        Me.Partner3CheckBox16.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox16.TabIndex = 102
        Me.Partner3CheckBox16.Text = StringLookup.uh("3ķ")
        Me.Partner3CheckBox16.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox30
        '
        Me.Partner3CheckBox30.AutoSize = True
        Me.Partner3CheckBox30.Location = New System.Drawing.Point(167, 175)
        Me.Partner3CheckBox30.Name = StringLookup.uh("")
        Me.Partner3CheckBox30.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox30.TabIndex = 104
        Me.Partner3CheckBox30.Text = StringLookup.uh("1ı")
        Me.Partner3CheckBox30.UseVisualStyleBackColor = True
        '
        'Partner3CheckBox31
        '
        Me.Partner3CheckBox31.AutoSize = True
        Me.Partner3CheckBox31.Location = New System.Drawing.Point(167, 197)
        Me.Partner3CheckBox31.Name = StringLookup.uh("")
        Me.Partner3CheckBox31.Size = New System.Drawing.Size(38, 17)
        Me.Partner3CheckBox31.TabIndex = 103
        Me.Partner3CheckBox31.Text = StringLookup.uh("1İ")
        Me.Partner3CheckBox31.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label5)
        Me.TabPage5.Controls.Add(Me.TextBox5)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox0)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox1)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox2)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox3)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox17)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox4)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox18)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox5)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox19)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox6)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox20)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox7)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox21)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox8)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox22)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox9)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox23)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox10)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox24)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox11)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox25)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox12)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox26)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox13)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox27)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox14)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox28)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox15)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox29)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox16)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox30)
        Me.TabPage5.Controls.Add(Me.Partner4CheckBox31)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = StringLookup.uh("")
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(411, 225)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = StringLookup.uh("")
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 13)
        Me.Label5.Name = StringLookup.uh("")
        Me.Label5.Size = New System.Drawing.Size(170, 13)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = StringLookup.uh("")
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(182, 10)
        Me.TextBox5.Name = StringLookup.uh("")
        Me.TextBox5.Size = New System.Drawing.Size(223, 20)
        Me.TextBox5.TabIndex = 119
        Me.TextBox5.Visible = False
        '
        'Partner4CheckBox0
        '
        Me.Partner4CheckBox0.AutoSize = True
        Me.Partner4CheckBox0.Location = New System.Drawing.Point(9, 38)
        Me.Partner4CheckBox0.Name = StringLookup.uh("")
        Me.Partner4CheckBox0.Size = New System.Drawing.Size(32, 17)
        Me.Partner4CheckBox0.TabIndex = 86
        Me.Partner4CheckBox0.Text = StringLookup.uh("1")
        Me.Partner4CheckBox0.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox1
        '
        Me.Partner4CheckBox1.AutoSize = True
        Me.Partner4CheckBox1.Location = New System.Drawing.Point(9, 60)
        Me.Partner4CheckBox1.Name = StringLookup.uh("")
        Me.Partner4CheckBox1.Size = New System.Drawing.Size(32, 17)
        Me.Partner4CheckBox1.TabIndex = 87
        Me.Partner4CheckBox1.Text = StringLookup.uh("0")
        Me.Partner4CheckBox1.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox2
        '
        Me.Partner4CheckBox2.AutoSize = True
        Me.Partner4CheckBox2.Location = New System.Drawing.Point(9, 83)
        Me.Partner4CheckBox2.Name = StringLookup.uh("")
        Me.Partner4CheckBox2.Size = New System.Drawing.Size(32, 17)
        Me.Partner4CheckBox2.TabIndex = 88
        Me.Partner4CheckBox2.Text = StringLookup.uh("3")
        Me.Partner4CheckBox2.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox3
        '
        Me.Partner4CheckBox3.AutoSize = True
        Me.Partner4CheckBox3.Location = New System.Drawing.Point(9, 106)
        Me.Partner4CheckBox3.Name = StringLookup.uh("")
        Me.Partner4CheckBox3.Size = New System.Drawing.Size(32, 17)
        Me.Partner4CheckBox3.TabIndex = 89
        Me.Partner4CheckBox3.Text = StringLookup.uh("2")
        Me.Partner4CheckBox3.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox17
        '
        Me.Partner4CheckBox17.AutoSize = True
        Me.Partner4CheckBox17.Location = New System.Drawing.Point(115, 60)
        Me.Partner4CheckBox17.Name = StringLookup.uh("")
        Me.Partner4CheckBox17.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox17.TabIndex = 117
        Me.Partner4CheckBox17.Text = StringLookup.uh("3Ķ")
        Me.Partner4CheckBox17.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox4
        '
        Me.Partner4CheckBox4.AutoSize = True
        Me.Partner4CheckBox4.Location = New System.Drawing.Point(9, 129)
        Me.Partner4CheckBox4.Name = StringLookup.uh("")
        Me.Partner4CheckBox4.Size = New System.Drawing.Size(32, 17)
        Me.Partner4CheckBox4.TabIndex = 90
        Me.Partner4CheckBox4.Text = StringLookup.uh("5")
        Me.Partner4CheckBox4.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox18
        '
        Me.Partner4CheckBox18.AutoSize = True
        Me.Partner4CheckBox18.Location = New System.Drawing.Point(115, 83)
        Me.Partner4CheckBox18.Name = StringLookup.uh("")
        Me.Partner4CheckBox18.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox18.TabIndex = 116
        Me.Partner4CheckBox18.Text = StringLookup.uh("3Ĺ")
        Me.Partner4CheckBox18.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox5
        '
        Me.Partner4CheckBox5.AutoSize = True
        Me.Partner4CheckBox5.Location = New System.Drawing.Point(9, 152)
        Me.Partner4CheckBox5.Name = StringLookup.uh("")
        Me.Partner4CheckBox5.Size = New System.Drawing.Size(32, 17)
        Me.Partner4CheckBox5.TabIndex = 91
        Me.Partner4CheckBox5.Text = StringLookup.uh("4")
        Me.Partner4CheckBox5.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox19
        '
        Me.Partner4CheckBox19.AutoSize = True
        Me.Partner4CheckBox19.Location = New System.Drawing.Point(115, 106)
        Me.Partner4CheckBox19.Name = StringLookup.uh("")
        Me.Partner4CheckBox19.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox19.TabIndex = 115
        Me.Partner4CheckBox19.Text = StringLookup.uh("3ĸ")
        Me.Partner4CheckBox19.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox6
        '
        Me.Partner4CheckBox6.AutoSize = True
        Me.Partner4CheckBox6.Location = New System.Drawing.Point(9, 175)
        Me.Partner4CheckBox6.Name = StringLookup.uh("")
        Me.Partner4CheckBox6.Size = New System.Drawing.Size(32, 17)
        Me.Partner4CheckBox6.TabIndex = 92
        Me.Partner4CheckBox6.Text = StringLookup.uh("7")
        Me.Partner4CheckBox6.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox20
        '
        Me.Partner4CheckBox20.AutoSize = True
        Me.Partner4CheckBox20.Location = New System.Drawing.Point(115, 129)
        Me.Partner4CheckBox20.Name = StringLookup.uh("")
        Me.Partner4CheckBox20.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox20.TabIndex = 114
        Me.Partner4CheckBox20.Text = StringLookup.uh("0ı")
        Me.Partner4CheckBox20.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox7
        '
        Me.Partner4CheckBox7.AutoSize = True
        Me.Partner4CheckBox7.Location = New System.Drawing.Point(9, 198)
        Me.Partner4CheckBox7.Name = StringLookup.uh("")
        Me.Partner4CheckBox7.Size = New System.Drawing.Size(32, 17)
        Me.Partner4CheckBox7.TabIndex = 93
        Me.Partner4CheckBox7.Text = StringLookup.uh("6")
        Me.Partner4CheckBox7.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox21
        '
        Me.Partner4CheckBox21.AutoSize = True
        Me.Partner4CheckBox21.Location = New System.Drawing.Point(115, 152)
        Me.Partner4CheckBox21.Name = StringLookup.uh("")
        Me.Partner4CheckBox21.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox21.TabIndex = 113
        Me.Partner4CheckBox21.Text = StringLookup.uh("0İ")
        Me.Partner4CheckBox21.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox8
        '
        Me.Partner4CheckBox8.AutoSize = True
        Me.Partner4CheckBox8.Location = New System.Drawing.Point(58, 38)
        Me.Partner4CheckBox8.Name = StringLookup.uh("")
        Me.Partner4CheckBox8.Size = New System.Drawing.Size(32, 17)
        Me.Partner4CheckBox8.TabIndex = 94
        Me.Partner4CheckBox8.Text = StringLookup.uh("9")
        Me.Partner4CheckBox8.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox22
        '
        Me.Partner4CheckBox22.AutoSize = True
        Me.Partner4CheckBox22.Location = New System.Drawing.Point(115, 175)
        Me.Partner4CheckBox22.Name = StringLookup.uh("")
        Me.Partner4CheckBox22.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox22.TabIndex = 112
        Me.Partner4CheckBox22.Text = StringLookup.uh("0ĳ")
        Me.Partner4CheckBox22.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox9
        '
        Me.Partner4CheckBox9.AutoSize = True
        Me.Partner4CheckBox9.Location = New System.Drawing.Point(58, 60)
        Me.Partner4CheckBox9.Name = StringLookup.uh("")
        Me.Partner4CheckBox9.Size = New System.Drawing.Size(32, 17)
        Me.Partner4CheckBox9.TabIndex = 95
        Me.Partner4CheckBox9.Text = StringLookup.uh("8")
        Me.Partner4CheckBox9.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox23
        '
        Me.Partner4CheckBox23.AutoSize = True
        Me.Partner4CheckBox23.Location = New System.Drawing.Point(115, 197)
        Me.Partner4CheckBox23.Name = StringLookup.uh("")
        Me.Partner4CheckBox23.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox23.TabIndex = 111
        Me.Partner4CheckBox23.Text = StringLookup.uh("0Ĳ")
        Me.Partner4CheckBox23.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox10
        '
        Me.Partner4CheckBox10.AutoSize = True
        Me.Partner4CheckBox10.Location = New System.Drawing.Point(58, 83)
        Me.Partner4CheckBox10.Name = StringLookup.uh("")
        Me.Partner4CheckBox10.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox10.TabIndex = 96
        Me.Partner4CheckBox10.Text = StringLookup.uh("3ı")
        Me.Partner4CheckBox10.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox24
        '
        Me.Partner4CheckBox24.AutoSize = True
        Me.Partner4CheckBox24.Location = New System.Drawing.Point(167, 38)
        Me.Partner4CheckBox24.Name = StringLookup.uh("")
        Me.Partner4CheckBox24.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox24.TabIndex = 110
        Me.Partner4CheckBox24.Text = StringLookup.uh("0ĵ")
        Me.Partner4CheckBox24.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox11
        '
        Me.Partner4CheckBox11.AutoSize = True
        Me.Partner4CheckBox11.Location = New System.Drawing.Point(58, 106)
        Me.Partner4CheckBox11.Name = StringLookup.uh("")
        Me.Partner4CheckBox11.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox11.TabIndex = 97
        Me.Partner4CheckBox11.Text = StringLookup.uh("3İ")
        Me.Partner4CheckBox11.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox25
        '
        Me.Partner4CheckBox25.AutoSize = True
        Me.Partner4CheckBox25.Location = New System.Drawing.Point(167, 61)
        Me.Partner4CheckBox25.Name = StringLookup.uh("")
        Me.Partner4CheckBox25.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox25.TabIndex = 109
        Me.Partner4CheckBox25.Text = StringLookup.uh("0Ĵ")
        Me.Partner4CheckBox25.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox12
        '
        Me.Partner4CheckBox12.AutoSize = True
        Me.Partner4CheckBox12.Location = New System.Drawing.Point(58, 129)
        Me.Partner4CheckBox12.Name = StringLookup.uh("")
        Me.Partner4CheckBox12.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox12.TabIndex = 98
        Me.Partner4CheckBox12.Text = StringLookup.uh("3ĳ")
        Me.Partner4CheckBox12.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox26
        '
        Me.Partner4CheckBox26.AutoSize = True
        Me.Partner4CheckBox26.Location = New System.Drawing.Point(167, 84)
        Me.Partner4CheckBox26.Name = StringLookup.uh("")
        Me.Partner4CheckBox26.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox26.TabIndex = 108
        Me.Partner4CheckBox26.Text = StringLookup.uh("0ķ")
        Me.Partner4CheckBox26.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox13
        '
        Me.Partner4CheckBox13.AutoSize = True
        Me.Partner4CheckBox13.Location = New System.Drawing.Point(58, 152)
        Me.Partner4CheckBox13.Name = StringLookup.uh("")
        Me.Partner4CheckBox13.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox13.TabIndex = 99
        Me.Partner4CheckBox13.Text = StringLookup.uh("3Ĳ")
        Me.Partner4CheckBox13.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox27
        '
        Me.Partner4CheckBox27.AutoSize = True
        Me.Partner4CheckBox27.Location = New System.Drawing.Point(167, 107)
        Me.Partner4CheckBox27.Name = StringLookup.uh("")
        Me.Partner4CheckBox27.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox27.TabIndex = 107
        Me.Partner4CheckBox27.Text = StringLookup.uh("0Ķ")
        Me.Partner4CheckBox27.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox14
        '
        Me.Partner4CheckBox14.AutoSize = True
        Me.Partner4CheckBox14.Location = New System.Drawing.Point(58, 175)
        Me.Partner4CheckBox14.Name = StringLookup.uh("")
        Me.Partner4CheckBox14.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox14.TabIndex = 100
        Me.Partner4CheckBox14.Text = StringLookup.uh("3ĵ")
        Me.Partner4CheckBox14.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox28
        '
        Me.Partner4CheckBox28.AutoSize = True
        Me.Partner4CheckBox28.Location = New System.Drawing.Point(167, 130)
        Me.Partner4CheckBox28.Name = StringLookup.uh("")
        Me.Partner4CheckBox28.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox28.TabIndex = 106
        Me.Partner4CheckBox28.Text = StringLookup.uh("0Ĺ")
        Me.Partner4CheckBox28.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox15
        '
        Me.Partner4CheckBox15.AutoSize = True
        Me.Partner4CheckBox15.Location = New System.Drawing.Point(58, 198)
        Me.Partner4CheckBox15.Name = StringLookup.uh("")
        Me.Partner4CheckBox15.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox15.TabIndex = 101
        Me.Partner4CheckBox15.Text = StringLookup.uh("3Ĵ")
        Me.Partner4CheckBox15.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox29
        '
        Me.Partner4CheckBox29.AutoSize = True
        Me.Partner4CheckBox29.Location = New System.Drawing.Point(167, 152)
        Me.Partner4CheckBox29.Name = StringLookup.uh("")
        Me.Partner4CheckBox29.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox29.TabIndex = 105
        Me.Partner4CheckBox29.Text = StringLookup.uh("0ĸ")
        Me.Partner4CheckBox29.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox16
        '
        Me.Partner4CheckBox16.AutoSize = True
        Me.Partner4CheckBox16.Location = New System.Drawing.Point(115, 38)
        Me.Partner4CheckBox16.Name = StringLookup.uh("")
        Me.Partner4CheckBox16.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox16.TabIndex = 102
        Me.Partner4CheckBox16.Text = StringLookup.uh("3ķ")
        Me.Partner4CheckBox16.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox30
        '
        Me.Partner4CheckBox30.AutoSize = True
        Me.Partner4CheckBox30.Location = New System.Drawing.Point(167, 175)
        Me.Partner4CheckBox30.Name = StringLookup.uh("")
        Me.Partner4CheckBox30.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox30.TabIndex = 104
        Me.Partner4CheckBox30.Text = StringLookup.uh("1ı")
        Me.Partner4CheckBox30.UseVisualStyleBackColor = True
        '
        'Partner4CheckBox31
        '
        Me.Partner4CheckBox31.AutoSize = True
        Me.Partner4CheckBox31.Location = New System.Drawing.Point(167, 197)
        Me.Partner4CheckBox31.Name = StringLookup.uh("")
        Me.Partner4CheckBox31.Size = New System.Drawing.Size(38, 17)
        Me.Partner4CheckBox31.TabIndex = 103
        Me.Partner4CheckBox31.Text = StringLookup.uh("1İ")
        Me.Partner4CheckBox31.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label6)
        Me.TabPage6.Controls.Add(Me.TextBox6)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox0)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox1)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox2)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox3)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox17)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox4)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox18)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox5)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox19)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox6)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox20)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox7)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox21)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox8)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox22)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox9)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox23)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox10)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox24)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox11)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox25)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox12)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox26)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox13)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox27)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox14)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox28)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox15)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox29)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox16)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox30)
        Me.TabPage6.Controls.Add(Me.Partner5CheckBox31)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = StringLookup.uh("")
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(411, 225)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = StringLookup.uh("")
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 13)
        Me.Label6.Name = StringLookup.uh("")
        Me.Label6.Size = New System.Drawing.Size(170, 13)
        Me.Label6.TabIndex = 118
        Me.Label6.Text = StringLookup.uh("")
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(182, 10)
        Me.TextBox6.Name = StringLookup.uh("")
        Me.TextBox6.Size = New System.Drawing.Size(223, 20)
        Me.TextBox6.TabIndex = 119
        Me.TextBox6.Visible = False
        '
        'Partner5CheckBox0
        '
        Me.Partner5CheckBox0.AutoSize = True
        Me.Partner5CheckBox0.Location = New System.Drawing.Point(9, 38)
        Me.Partner5CheckBox0.Name = StringLookup.uh("")
        Me.Partner5CheckBox0.Size = New System.Drawing.Size(32, 17)
        Me.Partner5CheckBox0.TabIndex = 86
        Me.Partner5CheckBox0.Text = StringLookup.uh("1")
        Me.Partner5CheckBox0.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox1
        '
        Me.Partner5CheckBox1.AutoSize = True
        Me.Partner5CheckBox1.Location = New System.Drawing.Point(9, 60)
        Me.Partner5CheckBox1.Name = StringLookup.uh("")
        Me.Partner5CheckBox1.Size = New System.Drawing.Size(32, 17)
        Me.Partner5CheckBox1.TabIndex = 87
        Me.Partner5CheckBox1.Text = StringLookup.uh("0")
        Me.Partner5CheckBox1.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox2
        '
        Me.Partner5CheckBox2.AutoSize = True
        Me.Partner5CheckBox2.Location = New System.Drawing.Point(9, 83)
        Me.Partner5CheckBox2.Name = StringLookup.uh("")
        Me.Partner5CheckBox2.Size = New System.Drawing.Size(32, 17)
        Me.Partner5CheckBox2.TabIndex = 88
        Me.Partner5CheckBox2.Text = StringLookup.uh("3")
        Me.Partner5CheckBox2.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox3
        '
        Me.Partner5CheckBox3.AutoSize = True
        Me.Partner5CheckBox3.Location = New System.Drawing.Point(9, 106)
        Me.Partner5CheckBox3.Name = StringLookup.uh("")
        Me.Partner5CheckBox3.Size = New System.Drawing.Size(32, 17)
        Me.Partner5CheckBox3.TabIndex = 89
        Me.Partner5CheckBox3.Text = StringLookup.uh("2")
        Me.Partner5CheckBox3.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox17
        '
        Me.Partner5CheckBox17.AutoSize = True
        Me.Partner5CheckBox17.Location = New System.Drawing.Point(115, 60)
        Me.Partner5CheckBox17.Name = StringLookup.uh("")
        Me.Partner5CheckBox17.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox17.TabIndex = 117
        Me.Partner5CheckBox17.Text = StringLookup.uh("3Ķ")
        Me.Partner5CheckBox17.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox4
        '
        Me.Partner5CheckBox4.AutoSize = True
        Me.Partner5CheckBox4.Location = New System.Drawing.Point(9, 129)
        Me.Partner5CheckBox4.Name = StringLookup.uh("")
        Me.Partner5CheckBox4.Size = New System.Drawing.Size(32, 17)
        Me.Partner5CheckBox4.TabIndex = 90
        Me.Partner5CheckBox4.Text = StringLookup.uh("5")
        Me.Partner5CheckBox4.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox18
        '
        Me.Partner5CheckBox18.AutoSize = True
        Me.Partner5CheckBox18.Location = New System.Drawing.Point(115, 83)
        Me.Partner5CheckBox18.Name = StringLookup.uh("")
        Me.Partner5CheckBox18.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox18.TabIndex = 116
        Me.Partner5CheckBox18.Text = StringLookup.uh("3Ĺ")
        Me.Partner5CheckBox18.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox5
        '
        Me.Partner5CheckBox5.AutoSize = True
        Me.Partner5CheckBox5.Location = New System.Drawing.Point(9, 152)
        Me.Partner5CheckBox5.Name = StringLookup.uh("")
        Me.Partner5CheckBox5.Size = New System.Drawing.Size(32, 17)
        Me.Partner5CheckBox5.TabIndex = 91
        Me.Partner5CheckBox5.Text = StringLookup.uh("4")
        Me.Partner5CheckBox5.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox19
        '
        Me.Partner5CheckBox19.AutoSize = True
        Me.Partner5CheckBox19.Location = New System.Drawing.Point(115, 106)
        Me.Partner5CheckBox19.Name = StringLookup.uh("")
        Me.Partner5CheckBox19.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox19.TabIndex = 115
        Me.Partner5CheckBox19.Text = StringLookup.uh("3ĸ")
        Me.Partner5CheckBox19.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox6
        '
        Me.Partner5CheckBox6.AutoSize = True
        Me.Partner5CheckBox6.Location = New System.Drawing.Point(9, 175)
        Me.Partner5CheckBox6.Name = StringLookup.uh("")
        Me.Partner5CheckBox6.Size = New System.Drawing.Size(32, 17)
        Me.Partner5CheckBox6.TabIndex = 92
        Me.Partner5CheckBox6.Text = StringLookup.uh("7")
        Me.Partner5CheckBox6.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox20
        '
        Me.Partner5CheckBox20.AutoSize = True
        Me.Partner5CheckBox20.Location = New System.Drawing.Point(115, 129)
        Me.Partner5CheckBox20.Name = StringLookup.uh("")
        Me.Partner5CheckBox20.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox20.TabIndex = 114
        Me.Partner5CheckBox20.Text = StringLookup.uh("0ı")
        Me.Partner5CheckBox20.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox7
        '
        Me.Partner5CheckBox7.AutoSize = True
        Me.Partner5CheckBox7.Location = New System.Drawing.Point(9, 198)
        Me.Partner5CheckBox7.Name = StringLookup.uh("")
        Me.Partner5CheckBox7.Size = New System.Drawing.Size(32, 17)
        Me.Partner5CheckBox7.TabIndex = 93
        Me.Partner5CheckBox7.Text = StringLookup.uh("6")
        Me.Partner5CheckBox7.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox21
        '
        Me.Partner5CheckBox21.AutoSize = True
        Me.Partner5CheckBox21.Location = New System.Drawing.Point(115, 152)
        Me.Partner5CheckBox21.Name = StringLookup.uh("")
        Me.Partner5CheckBox21.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox21.TabIndex = 113
        Me.Partner5CheckBox21.Text = StringLookup.uh("0İ")
        Me.Partner5CheckBox21.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox8
        '
        Me.Partner5CheckBox8.AutoSize = True
        Me.Partner5CheckBox8.Location = New System.Drawing.Point(58, 38)
        Me.Partner5CheckBox8.Name = StringLookup.uh("")
        Me.Partner5CheckBox8.Size = New System.Drawing.Size(32, 17)
        Me.Partner5CheckBox8.TabIndex = 94
        Me.Partner5CheckBox8.Text = StringLookup.uh("9")
        Me.Partner5CheckBox8.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox22
        '
        Me.Partner5CheckBox22.AutoSize = True
        Me.Partner5CheckBox22.Location = New System.Drawing.Point(115, 175)
        Me.Partner5CheckBox22.Name = StringLookup.uh("")
        Me.Partner5CheckBox22.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox22.TabIndex = 112
        Me.Partner5CheckBox22.Text = StringLookup.uh("0ĳ")
        Me.Partner5CheckBox22.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox9
        '
        Me.Partner5CheckBox9.AutoSize = True
        Me.Partner5CheckBox9.Location = New System.Drawing.Point(58, 60)
        Me.Partner5CheckBox9.Name = StringLookup.uh("")
        Me.Partner5CheckBox9.Size = New System.Drawing.Size(32, 17)
        Me.Partner5CheckBox9.TabIndex = 95
        Me.Partner5CheckBox9.Text = StringLookup.uh("8")
        Me.Partner5CheckBox9.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox23
        '
        Me.Partner5CheckBox23.AutoSize = True
        Me.Partner5CheckBox23.Location = New System.Drawing.Point(115, 197)
        Me.Partner5CheckBox23.Name = StringLookup.uh("")
        Me.Partner5CheckBox23.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox23.TabIndex = 111
        Me.Partner5CheckBox23.Text = StringLookup.uh("0Ĳ")
        Me.Partner5CheckBox23.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox10
        '
        Me.Partner5CheckBox10.AutoSize = True
        Me.Partner5CheckBox10.Location = New System.Drawing.Point(58, 83)
        Me.Partner5CheckBox10.Name = StringLookup.uh("")
        Me.Partner5CheckBox10.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox10.TabIndex = 96
        Me.Partner5CheckBox10.Text = StringLookup.uh("3ı")
        Me.Partner5CheckBox10.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox24
        '
        Me.Partner5CheckBox24.AutoSize = True
        Me.Partner5CheckBox24.Location = New System.Drawing.Point(167, 38)
        Me.Partner5CheckBox24.Name = StringLookup.uh("")
        Me.Partner5CheckBox24.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox24.TabIndex = 110
        Me.Partner5CheckBox24.Text = StringLookup.uh("0ĵ")
        Me.Partner5CheckBox24.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox11
        '
        Me.Partner5CheckBox11.AutoSize = True
        Me.Partner5CheckBox11.Location = New System.Drawing.Point(58, 106)
        Me.Partner5CheckBox11.Name = StringLookup.uh("")
        Me.Partner5CheckBox11.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox11.TabIndex = 97
        Me.Partner5CheckBox11.Text = StringLookup.uh("3İ")
        Me.Partner5CheckBox11.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox25
        '
        Me.Partner5CheckBox25.AutoSize = True
        Me.Partner5CheckBox25.Location = New System.Drawing.Point(167, 61)
        Me.Partner5CheckBox25.Name = StringLookup.uh("")
        Me.Partner5CheckBox25.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox25.TabIndex = 109
        Me.Partner5CheckBox25.Text = StringLookup.uh("0Ĵ")
        Me.Partner5CheckBox25.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox12
        '
        Me.Partner5CheckBox12.AutoSize = True
        Me.Partner5CheckBox12.Location = New System.Drawing.Point(58, 129)
        Me.Partner5CheckBox12.Name = StringLookup.uh("")
        Me.Partner5CheckBox12.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox12.TabIndex = 98
        Me.Partner5CheckBox12.Text = StringLookup.uh("3ĳ")
        Me.Partner5CheckBox12.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox26
        '
        Me.Partner5CheckBox26.AutoSize = True
        Me.Partner5CheckBox26.Location = New System.Drawing.Point(167, 84)
        Me.Partner5CheckBox26.Name = StringLookup.uh("")
        Me.Partner5CheckBox26.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox26.TabIndex = 108
        Me.Partner5CheckBox26.Text = StringLookup.uh("0ķ")
        Me.Partner5CheckBox26.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox13
        '
        Me.Partner5CheckBox13.AutoSize = True
        Me.Partner5CheckBox13.Location = New System.Drawing.Point(58, 152)
        Me.Partner5CheckBox13.Name = StringLookup.uh("")
        Me.Partner5CheckBox13.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox13.TabIndex = 99
        Me.Partner5CheckBox13.Text = StringLookup.uh("3Ĳ")
        Me.Partner5CheckBox13.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox27
        '
        Me.Partner5CheckBox27.AutoSize = True
        Me.Partner5CheckBox27.Location = New System.Drawing.Point(167, 107)
        Me.Partner5CheckBox27.Name = StringLookup.uh("")
        Me.Partner5CheckBox27.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox27.TabIndex = 107
        Me.Partner5CheckBox27.Text = StringLookup.uh("0Ķ")
        Me.Partner5CheckBox27.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox14
        '
        Me.Partner5CheckBox14.AutoSize = True
        Me.Partner5CheckBox14.Location = New System.Drawing.Point(58, 175)
        Me.Partner5CheckBox14.Name = StringLookup.uh("")
        Me.Partner5CheckBox14.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox14.TabIndex = 100
        Me.Partner5CheckBox14.Text = StringLookup.uh("3ĵ")
        Me.Partner5CheckBox14.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox28
        '
        Me.Partner5CheckBox28.AutoSize = True
        Me.Partner5CheckBox28.Location = New System.Drawing.Point(167, 130)
        Me.Partner5CheckBox28.Name = StringLookup.uh("")
        Me.Partner5CheckBox28.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox28.TabIndex = 106
        Me.Partner5CheckBox28.Text = StringLookup.uh("0Ĺ")
        Me.Partner5CheckBox28.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox15
        '
        Me.Partner5CheckBox15.AutoSize = True
        Me.Partner5CheckBox15.Location = New System.Drawing.Point(58, 198)
        Me.Partner5CheckBox15.Name = StringLookup.uh("")
        Me.Partner5CheckBox15.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox15.TabIndex = 101
        Me.Partner5CheckBox15.Text = StringLookup.uh("3Ĵ")
        Me.Partner5CheckBox15.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox29
        '
        Me.Partner5CheckBox29.AutoSize = True
        Me.Partner5CheckBox29.Location = New System.Drawing.Point(167, 152)
        Me.Partner5CheckBox29.Name = StringLookup.uh("")
        Me.Partner5CheckBox29.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox29.TabIndex = 105
        Me.Partner5CheckBox29.Text = StringLookup.uh("0ĸ")
        Me.Partner5CheckBox29.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox16
        '
        Me.Partner5CheckBox16.AutoSize = True
        Me.Partner5CheckBox16.Location = New System.Drawing.Point(115, 38)
        Me.Partner5CheckBox16.Name = StringLookup.uh("")
        Me.Partner5CheckBox16.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox16.TabIndex = 102
        Me.Partner5CheckBox16.Text = StringLookup.uh("3ķ")
        Me.Partner5CheckBox16.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox30
        '
        Me.Partner5CheckBox30.AutoSize = True
        Me.Partner5CheckBox30.Location = New System.Drawing.Point(167, 175)
        Me.Partner5CheckBox30.Name = StringLookup.uh("")
        Me.Partner5CheckBox30.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox30.TabIndex = 104
        Me.Partner5CheckBox30.Text = StringLookup.uh("1ı")
        Me.Partner5CheckBox30.UseVisualStyleBackColor = True
        '
        'Partner5CheckBox31
        '
        Me.Partner5CheckBox31.AutoSize = True
        Me.Partner5CheckBox31.Location = New System.Drawing.Point(167, 197)
        Me.Partner5CheckBox31.Name = StringLookup.uh("")
        Me.Partner5CheckBox31.Size = New System.Drawing.Size(38, 17)
        Me.Partner5CheckBox31.TabIndex = 103
        Me.Partner5CheckBox31.Text = StringLookup.uh("1İ")
        Me.Partner5CheckBox31.UseVisualStyleBackColor = True
        '
        'PartnerForm
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(441, 301)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject(StringLookup.uh("")), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringLookup.uh("")
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringLookup.uh("")
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
