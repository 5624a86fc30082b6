Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents MaskedTextBox26 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents MaskedTextBox10 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox11 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox12 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents MaskedTextBox25 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents MaskedTextBox7 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox8 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox9 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents MaskedTextBox24 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatensatzSchließenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatentransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HandbuchÖffnenF1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KonfigurationsTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TASRemoteSupportStartenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TCPTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox41 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox44 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox45 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox54 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox55 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox56 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox57 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox58 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox59 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox60 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox62 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox63 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox64 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox65 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox66 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox67 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox68 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox69 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox70 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox71 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox72 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox74 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox75 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox76 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox77 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox78 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.MaskedTextBox26 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox10 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox11 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox12 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.MaskedTextBox25 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox7 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox8 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox9 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.MaskedTextBox24 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.PictureBox38 = New System.Windows.Forms.PictureBox()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.PictureBox41 = New System.Windows.Forms.PictureBox()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.PictureBox45 = New System.Windows.Forms.PictureBox()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.PictureBox47 = New System.Windows.Forms.PictureBox()
        Me.PictureBox48 = New System.Windows.Forms.PictureBox()
        Me.PictureBox49 = New System.Windows.Forms.PictureBox()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.PictureBox51 = New System.Windows.Forms.PictureBox()
        Me.PictureBox52 = New System.Windows.Forms.PictureBox()
        Me.PictureBox53 = New System.Windows.Forms.PictureBox()
        Me.PictureBox54 = New System.Windows.Forms.PictureBox()
        Me.PictureBox55 = New System.Windows.Forms.PictureBox()
        Me.PictureBox56 = New System.Windows.Forms.PictureBox()
        Me.PictureBox57 = New System.Windows.Forms.PictureBox()
        Me.PictureBox58 = New System.Windows.Forms.PictureBox()
        Me.PictureBox59 = New System.Windows.Forms.PictureBox()
        Me.PictureBox60 = New System.Windows.Forms.PictureBox()
        Me.PictureBox61 = New System.Windows.Forms.PictureBox()
        Me.PictureBox62 = New System.Windows.Forms.PictureBox()
        Me.PictureBox63 = New System.Windows.Forms.PictureBox()
        Me.PictureBox64 = New System.Windows.Forms.PictureBox()
        Me.PictureBox65 = New System.Windows.Forms.PictureBox()
        Me.PictureBox66 = New System.Windows.Forms.PictureBox()
        Me.PictureBox67 = New System.Windows.Forms.PictureBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.PictureBox79 = New System.Windows.Forms.PictureBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.PictureBox80 = New System.Windows.Forms.PictureBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.PictureBox92 = New System.Windows.Forms.PictureBox()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.PictureBox73 = New System.Windows.Forms.PictureBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.PictureBox91 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.MaskedTextBox27 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox28 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox29 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox30 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox4 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox5 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox6 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox23 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox3 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.MaskedTextBox13 = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.MaskedTextBox17 = New System.Windows.Forms.MaskedTextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox68 = New System.Windows.Forms.PictureBox()
        Me.PictureBox69 = New System.Windows.Forms.PictureBox()
        Me.PictureBox70 = New System.Windows.Forms.PictureBox()
        Me.PictureBox71 = New System.Windows.Forms.PictureBox()
        Me.PictureBox72 = New System.Windows.Forms.PictureBox()
        Me.PictureBox74 = New System.Windows.Forms.PictureBox()
        Me.PictureBox75 = New System.Windows.Forms.PictureBox()
        Me.PictureBox76 = New System.Windows.Forms.PictureBox()
        Me.PictureBox77 = New System.Windows.Forms.PictureBox()
        Me.PictureBox78 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatentransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernUnterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatensatzSchließenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KonfigurationsTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TCPTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErweiterteKonfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpertenAnsichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HandbuchÖffnenF1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TASRemoteSupportStartenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(404, 380)
        Me.Label62.Size = New System.Drawing.Size(90, 13)
        Me.Label62.Text = "Label62"
        Me.Label62.Name = "Label62"
        Me.Label62.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label29)
        Me.GroupBox10.Controls.Add(Me.TextBox16)
        Me.GroupBox10.Controls.Add(Me.Label30)
        Me.GroupBox10.Controls.Add(Me.TextBox17)
        Me.GroupBox10.Controls.Add(Me.Label31)
        Me.GroupBox10.Controls.Add(Me.TextBox18)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.TextBox20)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.MaskedTextBox10)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.MaskedTextBox11)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.MaskedTextBox12)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Controls.Add(Me.MaskedTextBox26)
        Me.GroupBox10.Controls.Add(Me.Button13)
        Me.GroupBox10.Location = New System.Drawing.Point(600, 56)
        Me.GroupBox10.Size = New System.Drawing.Size(190, 262)
        Me.GroupBox10.Text = "Spalte 4"
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabIndex = 1
        '
        'MaskedTextBox26
        '
        Me.MaskedTextBox26.Location = New System.Drawing.Point(64, 202)
        Me.MaskedTextBox26.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox26.Name = "MaskedTextBox26"
        Me.MaskedTextBox26.TabIndex = 0
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(64, 20)
        Me.TextBox16.Size = New System.Drawing.Size(118, 20)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.TabIndex = 1
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(64, 46)
        Me.TextBox17.Size = New System.Drawing.Size(118, 20)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.TabIndex = 2
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(64, 72)
        Me.TextBox18.Size = New System.Drawing.Size(118, 20)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.TabIndex = 3
        '
        'MaskedTextBox10
        '
        Me.MaskedTextBox10.Location = New System.Drawing.Point(64, 124)
        Me.MaskedTextBox10.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox10.Name = "MaskedTextBox10"
        Me.MaskedTextBox10.TabIndex = 4
        '
        'MaskedTextBox11
        '
        Me.MaskedTextBox11.Location = New System.Drawing.Point(64, 150)
        Me.MaskedTextBox11.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox11.Name = "MaskedTextBox11"
        Me.MaskedTextBox11.TabIndex = 5
        '
        'MaskedTextBox12
        '
        Me.MaskedTextBox12.Location = New System.Drawing.Point(64, 176)
        Me.MaskedTextBox12.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox12.Name = "MaskedTextBox12"
        Me.MaskedTextBox12.TabIndex = 6
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(64, 98)
        Me.TextBox20.Size = New System.Drawing.Size(118, 20)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.TabIndex = 7
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(6, 23)
        Me.Label29.Size = New System.Drawing.Size(56, 13)
        Me.Label29.Text = "Label29"
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 8
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(6, 49)
        Me.Label30.Size = New System.Drawing.Size(56, 13)
        Me.Label30.Text = "Label30"
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 9
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(6, 75)
        Me.Label31.Size = New System.Drawing.Size(56, 13)
        Me.Label31.Text = "Label31"
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 10
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(6, 101)
        Me.Label32.Size = New System.Drawing.Size(56, 13)
        Me.Label32.Text = "Label32"
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 11
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(6, 127)
        Me.Label33.Size = New System.Drawing.Size(56, 13)
        Me.Label33.Text = "Label33"
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 12
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(6, 153)
        Me.Label34.Size = New System.Drawing.Size(56, 13)
        Me.Label34.Text = "Label34"
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 13
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(6, 179)
        Me.Label35.Size = New System.Drawing.Size(56, 13)
        Me.Label35.Text = "Label35"
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 14
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(6, 205)
        Me.Label36.Size = New System.Drawing.Size(56, 13)
        Me.Label36.Text = "Label36"
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 15
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.TextBox11)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.TextBox12)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.TextBox13)
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.TextBox15)
        Me.GroupBox9.Controls.Add(Me.Label25)
        Me.GroupBox9.Controls.Add(Me.MaskedTextBox7)
        Me.GroupBox9.Controls.Add(Me.Label26)
        Me.GroupBox9.Controls.Add(Me.MaskedTextBox8)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Controls.Add(Me.MaskedTextBox9)
        Me.GroupBox9.Controls.Add(Me.Label28)
        Me.GroupBox9.Controls.Add(Me.MaskedTextBox25)
        Me.GroupBox9.Controls.Add(Me.Button12)
        Me.GroupBox9.Location = New System.Drawing.Point(404, 56)
        Me.GroupBox9.Size = New System.Drawing.Size(190, 262)
        Me.GroupBox9.Text = "Spalte 3"
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabIndex = 2
        '
        'MaskedTextBox25
        '
        Me.MaskedTextBox25.Location = New System.Drawing.Point(64, 202)
        Me.MaskedTextBox25.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox25.Name = "MaskedTextBox25"
        Me.MaskedTextBox25.TabIndex = 0
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(64, 20)
        Me.TextBox11.Size = New System.Drawing.Size(118, 20)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.TabIndex = 1
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(64, 46)
        Me.TextBox12.Size = New System.Drawing.Size(118, 20)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.TabIndex = 2
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(64, 72)
        Me.TextBox13.Size = New System.Drawing.Size(118, 20)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.TabIndex = 3
        '
        'MaskedTextBox7
        '
        Me.MaskedTextBox7.Location = New System.Drawing.Point(64, 124)
        Me.MaskedTextBox7.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox7.Name = "MaskedTextBox7"
        Me.MaskedTextBox7.TabIndex = 4
        '
        'MaskedTextBox8
        '
        Me.MaskedTextBox8.Location = New System.Drawing.Point(64, 150)
        Me.MaskedTextBox8.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox8.Name = "MaskedTextBox8"
        Me.MaskedTextBox8.TabIndex = 5
        '
        'MaskedTextBox9
        '
        Me.MaskedTextBox9.Location = New System.Drawing.Point(64, 176)
        Me.MaskedTextBox9.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox9.Name = "MaskedTextBox9"
        Me.MaskedTextBox9.TabIndex = 6
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(64, 98)
        Me.TextBox15.Size = New System.Drawing.Size(118, 20)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(6, 23)
        Me.Label21.Size = New System.Drawing.Size(56, 13)
        Me.Label21.Text = "Label21"
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(6, 49)
        Me.Label22.Size = New System.Drawing.Size(56, 13)
        Me.Label22.Text = "Label22"
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 9
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(6, 75)
        Me.Label23.Size = New System.Drawing.Size(56, 13)
        Me.Label23.Text = "Label23"
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 10
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(6, 101)
        Me.Label24.Size = New System.Drawing.Size(56, 13)
        Me.Label24.Text = "Label24"
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 11
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(6, 127)
        Me.Label25.Size = New System.Drawing.Size(56, 13)
        Me.Label25.Text = "Label25"
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 12
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 153)
        Me.Label26.Size = New System.Drawing.Size(56, 13)
        Me.Label26.Text = "Label26"
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 13
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(6, 179)
        Me.Label27.Size = New System.Drawing.Size(56, 13)
        Me.Label27.Text = "Label27"
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 14
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(6, 205)
        Me.Label28.Size = New System.Drawing.Size(56, 13)
        Me.Label28.Text = "Label28"
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 15
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TextBox6)
        Me.GroupBox8.Controls.Add(Me.TextBox7)
        Me.GroupBox8.Controls.Add(Me.TextBox8)
        Me.GroupBox8.Controls.Add(Me.TextBox10)
        Me.GroupBox8.Controls.Add(Me.MaskedTextBox4)
        Me.GroupBox8.Controls.Add(Me.MaskedTextBox5)
        Me.GroupBox8.Controls.Add(Me.MaskedTextBox6)
        Me.GroupBox8.Controls.Add(Me.MaskedTextBox24)
        Me.GroupBox8.Controls.Add(Me.Button11)
        Me.GroupBox8.Location = New System.Drawing.Point(208, 56)
        Me.GroupBox8.Size = New System.Drawing.Size(190, 262)
        Me.GroupBox8.Text = "Spalte 2"
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabIndex = 3
        '
        'MaskedTextBox24
        '
        Me.MaskedTextBox24.Location = New System.Drawing.Point(64, 202)
        Me.MaskedTextBox24.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox24.Name = "MaskedTextBox24"
        Me.MaskedTextBox24.TabIndex = 0
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(64, 20)
        Me.TextBox6.Size = New System.Drawing.Size(118, 20)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.TabIndex = 1
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(502, 683)
        Me.Button15.Size = New System.Drawing.Size(90, 23)
        Me.Button15.Text = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        Me.Button15.Name = "Button15"
        Me.Button15.TabIndex = 4
        '
        'PictureBox36
        '
        Me.PictureBox36.Location = New System.Drawing.Point(12, 352)
        Me.PictureBox36.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox36.BackColor = System.Drawing.Color.Silver
        Me.PictureBox36.TabStop = False
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.TabIndex = 5
        '
        'PictureBox37
        '
        Me.PictureBox37.Location = New System.Drawing.Point(42, 352)
        Me.PictureBox37.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox37.BackColor = System.Drawing.Color.Silver
        Me.PictureBox37.TabStop = False
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.TabIndex = 6
        '
        'PictureBox38
        '
        Me.PictureBox38.Location = New System.Drawing.Point(72, 352)
        Me.PictureBox38.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox38.BackColor = System.Drawing.Color.Silver
        Me.PictureBox38.TabStop = False
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.TabIndex = 7
        '
        'PictureBox39
        '
        Me.PictureBox39.Location = New System.Drawing.Point(102, 352)
        Me.PictureBox39.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox39.BackColor = System.Drawing.Color.Silver
        Me.PictureBox39.TabStop = False
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.TabIndex = 8
        '
        'PictureBox40
        '
        Me.PictureBox40.Location = New System.Drawing.Point(132, 352)
        Me.PictureBox40.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox40.BackColor = System.Drawing.Color.Silver
        Me.PictureBox40.TabStop = False
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.TabIndex = 9
        '
        'PictureBox41
        '
        Me.PictureBox41.Location = New System.Drawing.Point(162, 352)
        Me.PictureBox41.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox41.BackColor = System.Drawing.Color.Silver
        Me.PictureBox41.TabStop = False
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.TabIndex = 10
        '
        'PictureBox42
        '
        Me.PictureBox42.Location = New System.Drawing.Point(192, 352)
        Me.PictureBox42.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox42.BackColor = System.Drawing.Color.Silver
        Me.PictureBox42.TabStop = False
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.TabIndex = 11
        '
        'PictureBox43
        '
        Me.PictureBox43.Location = New System.Drawing.Point(222, 352)
        Me.PictureBox43.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox43.BackColor = System.Drawing.Color.Silver
        Me.PictureBox43.TabStop = False
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.TabIndex = 12
        '
        'PictureBox44
        '
        Me.PictureBox44.Location = New System.Drawing.Point(252, 352)
        Me.PictureBox44.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox44.BackColor = System.Drawing.Color.Silver
        Me.PictureBox44.TabStop = False
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.TabIndex = 13
        '
        'PictureBox45
        '
        Me.PictureBox45.Location = New System.Drawing.Point(282, 352)
        Me.PictureBox45.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox45.BackColor = System.Drawing.Color.Silver
        Me.PictureBox45.TabStop = False
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.TabIndex = 14
        '
        'PictureBox46
        '
        Me.PictureBox46.Location = New System.Drawing.Point(312, 352)
        Me.PictureBox46.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox46.BackColor = System.Drawing.Color.Silver
        Me.PictureBox46.TabStop = False
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.TabIndex = 15
        '
        'PictureBox47
        '
        Me.PictureBox47.Location = New System.Drawing.Point(342, 352)
        Me.PictureBox47.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox47.BackColor = System.Drawing.Color.Silver
        Me.PictureBox47.TabStop = False
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.TabIndex = 16
        '
        'PictureBox48
        '
        Me.PictureBox48.Location = New System.Drawing.Point(372, 352)
        Me.PictureBox48.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox48.BackColor = System.Drawing.Color.Silver
        Me.PictureBox48.TabStop = False
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.TabIndex = 17
        '
        'PictureBox49
        '
        Me.PictureBox49.Location = New System.Drawing.Point(402, 352)
        Me.PictureBox49.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox49.BackColor = System.Drawing.Color.Silver
        Me.PictureBox49.TabStop = False
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.TabIndex = 18
        '
        'PictureBox50
        '
        Me.PictureBox50.Location = New System.Drawing.Point(432, 352)
        Me.PictureBox50.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox50.BackColor = System.Drawing.Color.Silver
        Me.PictureBox50.TabStop = False
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.TabIndex = 19
        '
        'PictureBox51
        '
        Me.PictureBox51.Location = New System.Drawing.Point(462, 352)
        Me.PictureBox51.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox51.BackColor = System.Drawing.Color.Silver
        Me.PictureBox51.TabStop = False
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.TabIndex = 20
        '
        'PictureBox52
        '
        Me.PictureBox52.Location = New System.Drawing.Point(492, 352)
        Me.PictureBox52.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox52.BackColor = System.Drawing.Color.Silver
        Me.PictureBox52.TabStop = False
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.TabIndex = 21
        '
        'PictureBox53
        '
        Me.PictureBox53.Location = New System.Drawing.Point(522, 352)
        Me.PictureBox53.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox53.BackColor = System.Drawing.Color.Silver
        Me.PictureBox53.TabStop = False
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.TabIndex = 22
        '
        'PictureBox54
        '
        Me.PictureBox54.Location = New System.Drawing.Point(552, 352)
        Me.PictureBox54.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox54.BackColor = System.Drawing.Color.Silver
        Me.PictureBox54.TabStop = False
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.TabIndex = 23
        '
        'PictureBox55
        '
        Me.PictureBox55.Location = New System.Drawing.Point(582, 352)
        Me.PictureBox55.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox55.BackColor = System.Drawing.Color.Silver
        Me.PictureBox55.TabStop = False
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.TabIndex = 24
        '
        'PictureBox56
        '
        Me.PictureBox56.Location = New System.Drawing.Point(612, 352)
        Me.PictureBox56.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox56.BackColor = System.Drawing.Color.Silver
        Me.PictureBox56.TabStop = False
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.TabIndex = 25
        '
        'PictureBox57
        '
        Me.PictureBox57.Location = New System.Drawing.Point(642, 352)
        Me.PictureBox57.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox57.BackColor = System.Drawing.Color.Silver
        Me.PictureBox57.TabStop = False
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.TabIndex = 26
        '
        'PictureBox58
        '
        Me.PictureBox58.Location = New System.Drawing.Point(672, 352)
        Me.PictureBox58.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox58.BackColor = System.Drawing.Color.Silver
        Me.PictureBox58.TabStop = False
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.TabIndex = 27
        '
        'PictureBox59
        '
        Me.PictureBox59.Location = New System.Drawing.Point(702, 352)
        Me.PictureBox59.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox59.BackColor = System.Drawing.Color.Silver
        Me.PictureBox59.TabStop = False
        Me.PictureBox59.Name = "PictureBox59"
        Me.PictureBox59.TabIndex = 28
        '
        'PictureBox60
        '
        Me.PictureBox60.Location = New System.Drawing.Point(732, 352)
        Me.PictureBox60.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox60.BackColor = System.Drawing.Color.Silver
        Me.PictureBox60.TabStop = False
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.TabIndex = 29
        '
        'PictureBox61
        '
        Me.PictureBox61.Location = New System.Drawing.Point(762, 352)
        Me.PictureBox61.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox61.BackColor = System.Drawing.Color.Silver
        Me.PictureBox61.TabStop = False
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.TabIndex = 30
        '
        'PictureBox62
        '
        Me.PictureBox62.Location = New System.Drawing.Point(792, 352)
        Me.PictureBox62.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox62.BackColor = System.Drawing.Color.Silver
        Me.PictureBox62.TabStop = False
        Me.PictureBox62.Name = "PictureBox62"
        Me.PictureBox62.TabIndex = 31
        '
        'PictureBox63
        '
        Me.PictureBox63.Location = New System.Drawing.Point(822, 352)
        Me.PictureBox63.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox63.BackColor = System.Drawing.Color.Silver
        Me.PictureBox63.TabStop = False
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.TabIndex = 32
        '
        'PictureBox64
        '
        Me.PictureBox64.Location = New System.Drawing.Point(852, 352)
        Me.PictureBox64.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox64.BackColor = System.Drawing.Color.Silver
        Me.PictureBox64.TabStop = False
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.TabIndex = 33
        '
        'PictureBox65
        '
        Me.PictureBox65.Location = New System.Drawing.Point(882, 352)
        Me.PictureBox65.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox65.BackColor = System.Drawing.Color.Silver
        Me.PictureBox65.TabStop = False
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.TabIndex = 34
        '
        'PictureBox66
        '
        Me.PictureBox66.Location = New System.Drawing.Point(912, 352)
        Me.PictureBox66.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox66.BackColor = System.Drawing.Color.Silver
        Me.PictureBox66.TabStop = False
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.TabIndex = 35
        '
        'PictureBox67
        '
        Me.PictureBox67.Location = New System.Drawing.Point(942, 352)
        Me.PictureBox67.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox67.BackColor = System.Drawing.Color.Silver
        Me.PictureBox67.TabStop = False
        Me.PictureBox67.Name = "PictureBox67"
        Me.PictureBox67.TabIndex = 36
        '
        'ComboBox13
        '
        Me.ComboBox13.Location = New System.Drawing.Point(652, 487)
        Me.ComboBox13.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox13.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.TabIndex = 37
        '
        'Label173
        '
        Me.Label173.Location = New System.Drawing.Point(404, 418)
        Me.Label173.Size = New System.Drawing.Size(90, 13)
        Me.Label173.Text = "Label173"
        Me.Label173.Name = "Label173"
        Me.Label173.TabIndex = 38
        '
        'PictureBox79
        '
        Me.PictureBox79.Location = New System.Drawing.Point(428, 745)
        Me.PictureBox79.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox79.BackColor = System.Drawing.Color.Silver
        Me.PictureBox79.TabStop = False
        Me.PictureBox79.Name = "PictureBox79"
        Me.PictureBox79.TabIndex = 39
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(652, 596)
        Me.TextBox51.Size = New System.Drawing.Size(120, 20)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.TabIndex = 40
        '
        'Label172
        '
        Me.Label172.Location = New System.Drawing.Point(306, 418)
        Me.Label172.Size = New System.Drawing.Size(90, 13)
        Me.Label172.Text = "Label172"
        Me.Label172.Name = "Label172"
        Me.Label172.TabIndex = 41
        '
        'Label171
        '
        Me.Label171.Location = New System.Drawing.Point(208, 418)
        Me.Label171.Size = New System.Drawing.Size(90, 13)
        Me.Label171.Text = "Label171"
        Me.Label171.Name = "Label171"
        Me.Label171.TabIndex = 42
        '
        'ComboBox12
        '
        Me.ComboBox12.Location = New System.Drawing.Point(524, 487)
        Me.ComboBox12.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.TabIndex = 43
        '
        'Label169
        '
        Me.Label169.Location = New System.Drawing.Point(110, 418)
        Me.Label169.Size = New System.Drawing.Size(90, 13)
        Me.Label169.Text = "Label169"
        Me.Label169.Name = "Label169"
        Me.Label169.TabIndex = 44
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(524, 596)
        Me.TextBox50.Size = New System.Drawing.Size(120, 20)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.TabIndex = 45
        '
        'Label168
        '
        Me.Label168.Location = New System.Drawing.Point(12, 418)
        Me.Label168.Size = New System.Drawing.Size(90, 13)
        Me.Label168.Text = "Label168"
        Me.Label168.Name = "Label168"
        Me.Label168.TabIndex = 46
        '
        'Label184
        '
        Me.Label184.Location = New System.Drawing.Point(894, 418)
        Me.Label184.Size = New System.Drawing.Size(90, 13)
        Me.Label184.Text = "Label184"
        Me.Label184.Name = "Label184"
        Me.Label184.TabIndex = 47
        '
        'Label177
        '
        Me.Label177.Location = New System.Drawing.Point(698, 418)
        Me.Label177.Size = New System.Drawing.Size(90, 13)
        Me.Label177.Text = "Label177"
        Me.Label177.Name = "Label177"
        Me.Label177.TabIndex = 48
        '
        'Label174
        '
        Me.Label174.Location = New System.Drawing.Point(502, 418)
        Me.Label174.Size = New System.Drawing.Size(90, 13)
        Me.Label174.Text = "Label174"
        Me.Label174.Name = "Label174"
        Me.Label174.TabIndex = 49
        '
        'PictureBox80
        '
        Me.PictureBox80.Location = New System.Drawing.Point(460, 745)
        Me.PictureBox80.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox80.BackColor = System.Drawing.Color.Silver
        Me.PictureBox80.TabStop = False
        Me.PictureBox80.Name = "PictureBox80"
        Me.PictureBox80.TabIndex = 50
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.TextBox2)
        Me.GroupBox22.Controls.Add(Me.TextBox9)
        Me.GroupBox22.Controls.Add(Me.TextBox14)
        Me.GroupBox22.Controls.Add(Me.TextBox19)
        Me.GroupBox22.Controls.Add(Me.MaskedTextBox27)
        Me.GroupBox22.Controls.Add(Me.MaskedTextBox28)
        Me.GroupBox22.Controls.Add(Me.MaskedTextBox29)
        Me.GroupBox22.Controls.Add(Me.MaskedTextBox30)
        Me.GroupBox22.Controls.Add(Me.Button14)
        Me.GroupBox22.Location = New System.Drawing.Point(796, 56)
        Me.GroupBox22.Size = New System.Drawing.Size(190, 262)
        Me.GroupBox22.Text = "Spalte 5"
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabIndex = 51
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.TextBox1)
        Me.GroupBox23.Controls.Add(Me.TextBox3)
        Me.GroupBox23.Controls.Add(Me.TextBox4)
        Me.GroupBox23.Controls.Add(Me.TextBox5)
        Me.GroupBox23.Controls.Add(Me.MaskedTextBox1)
        Me.GroupBox23.Controls.Add(Me.MaskedTextBox2)
        Me.GroupBox23.Controls.Add(Me.MaskedTextBox3)
        Me.GroupBox23.Controls.Add(Me.MaskedTextBox23)
        Me.GroupBox23.Controls.Add(Me.Button10)
        Me.GroupBox23.Location = New System.Drawing.Point(12, 56)
        Me.GroupBox23.Size = New System.Drawing.Size(190, 262)
        Me.GroupBox23.Text = "Spalte 1"
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabIndex = 52
        '
        'Label188
        '
        Me.Label188.Location = New System.Drawing.Point(306, 437)
        Me.Label188.Size = New System.Drawing.Size(90, 13)
        Me.Label188.Text = "Label188"
        Me.Label188.Name = "Label188"
        Me.Label188.TabIndex = 53
        '
        'Label187
        '
        Me.Label187.Location = New System.Drawing.Point(208, 437)
        Me.Label187.Size = New System.Drawing.Size(90, 13)
        Me.Label187.Text = "Label187"
        Me.Label187.Name = "Label187"
        Me.Label187.TabIndex = 54
        '
        'Label186
        '
        Me.Label186.Location = New System.Drawing.Point(110, 437)
        Me.Label186.Size = New System.Drawing.Size(90, 13)
        Me.Label186.Text = "Label186"
        Me.Label186.Name = "Label186"
        Me.Label186.TabIndex = 55
        '
        'Label185
        '
        Me.Label185.Location = New System.Drawing.Point(12, 437)
        Me.Label185.Size = New System.Drawing.Size(90, 13)
        Me.Label185.Text = "Label185"
        Me.Label185.Name = "Label185"
        Me.Label185.TabIndex = 56
        '
        'Label183
        '
        Me.Label183.Location = New System.Drawing.Point(796, 418)
        Me.Label183.Size = New System.Drawing.Size(90, 13)
        Me.Label183.Text = "Label183"
        Me.Label183.Name = "Label183"
        Me.Label183.TabIndex = 57
        '
        'Label176
        '
        Me.Label176.Location = New System.Drawing.Point(600, 418)
        Me.Label176.Size = New System.Drawing.Size(90, 13)
        Me.Label176.Text = "Label176"
        Me.Label176.Name = "Label176"
        Me.Label176.TabIndex = 58
        '
        'PictureBox92
        '
        Me.PictureBox92.Location = New System.Drawing.Point(524, 745)
        Me.PictureBox92.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox92.BackColor = System.Drawing.Color.Silver
        Me.PictureBox92.TabStop = False
        Me.PictureBox92.Name = "PictureBox92"
        Me.PictureBox92.TabIndex = 59
        '
        'Label189
        '
        Me.Label189.Location = New System.Drawing.Point(404, 437)
        Me.Label189.Size = New System.Drawing.Size(90, 13)
        Me.Label189.Text = "Label189"
        Me.Label189.Name = "Label189"
        Me.Label189.TabIndex = 60
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(6, 6)
        Me.RichTextBox1.Size = New System.Drawing.Size(578, 140)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.TabIndex = 0
        '
        'Label138
        '
        Me.Label138.Location = New System.Drawing.Point(894, 380)
        Me.Label138.Size = New System.Drawing.Size(90, 13)
        Me.Label138.Text = "Label138"
        Me.Label138.Name = "Label138"
        Me.Label138.TabIndex = 61
        '
        'Label158
        '
        Me.Label158.Location = New System.Drawing.Point(110, 399)
        Me.Label158.Size = New System.Drawing.Size(90, 13)
        Me.Label158.Text = "Label158"
        Me.Label158.Name = "Label158"
        Me.Label158.TabIndex = 62
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(306, 380)
        Me.Label54.Size = New System.Drawing.Size(90, 13)
        Me.Label54.Text = "Label54"
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 63
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 683)
        Me.Button2.Size = New System.Drawing.Size(90, 23)
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 64
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(268, 544)
        Me.TextBox30.Size = New System.Drawing.Size(120, 20)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.TabIndex = 65
        '
        'Label133
        '
        Me.Label133.Location = New System.Drawing.Point(796, 380)
        Me.Label133.Size = New System.Drawing.Size(90, 13)
        Me.Label133.Text = "Label133"
        Me.Label133.Name = "Label133"
        Me.Label133.TabIndex = 66
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(110, 380)
        Me.Label40.Size = New System.Drawing.Size(90, 13)
        Me.Label40.Text = "Label40"
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 67
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(524, 544)
        Me.TextBox36.Size = New System.Drawing.Size(120, 20)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.TabIndex = 68
        '
        'PictureBox73
        '
        Me.PictureBox73.Location = New System.Drawing.Point(236, 745)
        Me.PictureBox73.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox73.BackColor = System.Drawing.Color.Silver
        Me.PictureBox73.TabStop = False
        Me.PictureBox73.Name = "PictureBox73"
        Me.PictureBox73.TabIndex = 69
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(140, 596)
        Me.TextBox47.Size = New System.Drawing.Size(120, 20)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.TabIndex = 70
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(208, 380)
        Me.Label53.Size = New System.Drawing.Size(90, 13)
        Me.Label53.Text = "Label53"
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 71
        '
        'PictureBox91
        '
        Me.PictureBox91.Location = New System.Drawing.Point(492, 745)
        Me.PictureBox91.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox91.BackColor = System.Drawing.Color.Silver
        Me.PictureBox91.TabStop = False
        Me.PictureBox91.Name = "PictureBox91"
        Me.PictureBox91.TabIndex = 72
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(144, 781)
        Me.Panel2.Size = New System.Drawing.Size(60, 40)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 73
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox7)
        Me.GroupBox20.Controls.Add(Me.CheckBox8)
        Me.GroupBox20.Controls.Add(Me.CheckBox9)
        Me.GroupBox20.Location = New System.Drawing.Point(12, 781)
        Me.GroupBox20.Size = New System.Drawing.Size(120, 90)
        Me.GroupBox20.Text = "Profile"
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabIndex = 74
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(268, 596)
        Me.TextBox48.Size = New System.Drawing.Size(120, 20)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.TabIndex = 75
        '
        'Label148
        '
        Me.Label148.Location = New System.Drawing.Point(12, 399)
        Me.Label148.Size = New System.Drawing.Size(90, 13)
        Me.Label148.Text = "Label148"
        Me.Label148.Name = "Label148"
        Me.Label148.TabIndex = 76
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(396, 596)
        Me.TextBox49.Size = New System.Drawing.Size(120, 20)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.TabIndex = 77
        '
        'ComboBox5
        '
        Me.ComboBox5.Location = New System.Drawing.Point(524, 460)
        Me.ComboBox5.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox5.Items.AddRange(New Object() {"", "TCS-Conf"})
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.TabIndex = 78
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(10, 40)
        Me.CheckBox8.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox8.Text = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.TabIndex = 0
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox7.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox7.Text = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.TabIndex = 1
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(306, 712)
        Me.Button25.Size = New System.Drawing.Size(90, 23)
        Me.Button25.Text = "Button25"
        Me.Button25.UseVisualStyleBackColor = True
        Me.Button25.Name = "Button25"
        Me.Button25.TabIndex = 79
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(404, 712)
        Me.Button26.Size = New System.Drawing.Size(90, 23)
        Me.Button26.Text = "Button26"
        Me.Button26.UseVisualStyleBackColor = True
        Me.Button26.Name = "Button26"
        Me.Button26.TabIndex = 80
        '
        'ComboBox11
        '
        Me.ComboBox11.Location = New System.Drawing.Point(396, 487)
        Me.ComboBox11.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox11.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.TabIndex = 81
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(44, 745)
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.BackColor = System.Drawing.Color.Silver
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabIndex = 82
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(396, 544)
        Me.TextBox31.Size = New System.Drawing.Size(120, 20)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.TabIndex = 83
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(140, 544)
        Me.TextBox29.Size = New System.Drawing.Size(120, 20)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.TabIndex = 84
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(12, 544)
        Me.TextBox28.Size = New System.Drawing.Size(120, 20)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.TabIndex = 85
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(780, 518)
        Me.TextBox27.Size = New System.Drawing.Size(120, 20)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.TabIndex = 86
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(652, 518)
        Me.TextBox26.Size = New System.Drawing.Size(120, 20)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.TabIndex = 87
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(524, 518)
        Me.TextBox25.Size = New System.Drawing.Size(120, 20)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.TabIndex = 88
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(396, 518)
        Me.TextBox24.Size = New System.Drawing.Size(120, 20)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.TabIndex = 89
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(268, 518)
        Me.TextBox23.Size = New System.Drawing.Size(120, 20)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.TabIndex = 90
        '
        'ComboBox10
        '
        Me.ComboBox10.Location = New System.Drawing.Point(268, 487)
        Me.ComboBox10.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox10.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.TabIndex = 91
        '
        'MaskedTextBox27
        '
        Me.MaskedTextBox27.Location = New System.Drawing.Point(64, 124)
        Me.MaskedTextBox27.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox27.Name = "MaskedTextBox27"
        Me.MaskedTextBox27.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(64, 20)
        Me.TextBox2.Size = New System.Drawing.Size(118, 20)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.TabIndex = 1
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(64, 46)
        Me.TextBox9.Size = New System.Drawing.Size(118, 20)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.TabIndex = 2
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(64, 72)
        Me.TextBox14.Size = New System.Drawing.Size(118, 20)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.TabIndex = 3
        '
        'MaskedTextBox28
        '
        Me.MaskedTextBox28.Location = New System.Drawing.Point(64, 150)
        Me.MaskedTextBox28.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox28.Name = "MaskedTextBox28"
        Me.MaskedTextBox28.TabIndex = 4
        '
        'MaskedTextBox29
        '
        Me.MaskedTextBox29.Location = New System.Drawing.Point(64, 176)
        Me.MaskedTextBox29.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox29.Name = "MaskedTextBox29"
        Me.MaskedTextBox29.TabIndex = 5
        '
        'MaskedTextBox30
        '
        Me.MaskedTextBox30.Location = New System.Drawing.Point(64, 202)
        Me.MaskedTextBox30.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox30.Name = "MaskedTextBox30"
        Me.MaskedTextBox30.TabIndex = 6
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(64, 98)
        Me.TextBox19.Size = New System.Drawing.Size(118, 20)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.TabIndex = 7
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(64, 46)
        Me.TextBox7.Size = New System.Drawing.Size(118, 20)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.TabIndex = 2
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(64, 72)
        Me.TextBox8.Size = New System.Drawing.Size(118, 20)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.TabIndex = 3
        '
        'MaskedTextBox4
        '
        Me.MaskedTextBox4.Location = New System.Drawing.Point(64, 124)
        Me.MaskedTextBox4.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox4.Name = "MaskedTextBox4"
        Me.MaskedTextBox4.TabIndex = 4
        '
        'MaskedTextBox5
        '
        Me.MaskedTextBox5.Location = New System.Drawing.Point(64, 150)
        Me.MaskedTextBox5.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox5.Name = "MaskedTextBox5"
        Me.MaskedTextBox5.TabIndex = 5
        '
        'MaskedTextBox6
        '
        Me.MaskedTextBox6.Location = New System.Drawing.Point(64, 176)
        Me.MaskedTextBox6.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox6.Name = "MaskedTextBox6"
        Me.MaskedTextBox6.TabIndex = 6
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(64, 98)
        Me.TextBox10.Size = New System.Drawing.Size(118, 20)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.TabIndex = 7
        '
        'MaskedTextBox23
        '
        Me.MaskedTextBox23.Location = New System.Drawing.Point(64, 202)
        Me.MaskedTextBox23.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox23.Name = "MaskedTextBox23"
        Me.MaskedTextBox23.TabIndex = 0
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(64, 98)
        Me.TextBox5.Size = New System.Drawing.Size(118, 20)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.TabIndex = 1
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(64, 72)
        Me.TextBox4.Size = New System.Drawing.Size(118, 20)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.TabIndex = 2
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(64, 46)
        Me.TextBox3.Size = New System.Drawing.Size(118, 20)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.TabIndex = 3
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Location = New System.Drawing.Point(64, 176)
        Me.MaskedTextBox3.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        Me.MaskedTextBox3.TabIndex = 4
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Location = New System.Drawing.Point(64, 150)
        Me.MaskedTextBox2.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.TabIndex = 5
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Location = New System.Drawing.Point(64, 124)
        Me.MaskedTextBox1.Size = New System.Drawing.Size(118, 20)
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.TabIndex = 6
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(64, 20)
        Me.TextBox1.Size = New System.Drawing.Size(118, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 7
        '
        'ComboBox4
        '
        Me.ComboBox4.Location = New System.Drawing.Point(396, 460)
        Me.ComboBox4.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox4.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.TabIndex = 92
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(268, 460)
        Me.ComboBox3.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.TabIndex = 93
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(140, 460)
        Me.ComboBox2.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.TabIndex = 94
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(12, 460)
        Me.ComboBox1.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox1.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.TabIndex = 95
        '
        'ComboBox9
        '
        Me.ComboBox9.Location = New System.Drawing.Point(140, 487)
        Me.ComboBox9.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox9.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.TabIndex = 96
        '
        'ComboBox7
        '
        Me.ComboBox7.Location = New System.Drawing.Point(780, 460)
        Me.ComboBox7.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.TabIndex = 97
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(652, 544)
        Me.TextBox37.Size = New System.Drawing.Size(120, 20)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.TabIndex = 98
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(780, 544)
        Me.TextBox38.Size = New System.Drawing.Size(120, 20)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.TabIndex = 99
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(208, 683)
        Me.Button7.Size = New System.Drawing.Size(90, 23)
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Name = "Button7"
        Me.Button7.TabIndex = 100
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(600, 683)
        Me.Button16.Size = New System.Drawing.Size(90, 23)
        Me.Button16.Text = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        Me.Button16.Name = "Button16"
        Me.Button16.TabIndex = 101
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(140, 518)
        Me.TextBox22.Size = New System.Drawing.Size(120, 20)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.TabIndex = 102
        '
        'ComboBox8
        '
        Me.ComboBox8.Location = New System.Drawing.Point(12, 487)
        Me.ComboBox8.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox8.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.TabIndex = 103
        '
        'MaskedTextBox13
        '
        Me.MaskedTextBox13.Location = New System.Drawing.Point(12, 626)
        Me.MaskedTextBox13.Size = New System.Drawing.Size(120, 20)
        Me.MaskedTextBox13.Name = "MaskedTextBox13"
        Me.MaskedTextBox13.TabIndex = 104
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(12, 518)
        Me.TextBox21.Size = New System.Drawing.Size(120, 20)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.TabIndex = 105
        '
        'ComboBox6
        '
        Me.ComboBox6.Location = New System.Drawing.Point(652, 460)
        Me.ComboBox6.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox6.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.TabIndex = 106
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(404, 683)
        Me.Button9.Size = New System.Drawing.Size(90, 23)
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Name = "Button9"
        Me.Button9.TabIndex = 107
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(306, 683)
        Me.Button8.Size = New System.Drawing.Size(90, 23)
        Me.Button8.Text = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Name = "Button8"
        Me.Button8.TabIndex = 108
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(780, 570)
        Me.TextBox45.Size = New System.Drawing.Size(120, 20)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.TabIndex = 109
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(652, 570)
        Me.TextBox44.Size = New System.Drawing.Size(120, 20)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.TabIndex = 110
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(12, 596)
        Me.TextBox46.Size = New System.Drawing.Size(120, 20)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.TabIndex = 111
        '
        'TabControl1
        '
        Me.TabControl1.TabPages.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(12, 881)
        Me.TabControl1.Size = New System.Drawing.Size(600, 180)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Visible = False
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.TabIndex = 112
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.RichTextBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(592, 154)
        Me.TabPage1.Text = "Experten-Ansicht"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'Timer7
        '
        Me.Timer7.Interval = 1000
        '
        'Timer8
        '
        Me.Timer8.Interval = 1000
        '
        'SaveFileDialog1
        '
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 380)
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.Text = "Label3"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 113
        '
        'PictureBox33
        '
        Me.PictureBox33.Location = New System.Drawing.Point(912, 328)
        Me.PictureBox33.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox33.BackColor = System.Drawing.Color.Silver
        Me.PictureBox33.TabStop = False
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.TabIndex = 114
        '
        'PictureBox32
        '
        Me.PictureBox32.Location = New System.Drawing.Point(882, 328)
        Me.PictureBox32.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox32.BackColor = System.Drawing.Color.Silver
        Me.PictureBox32.TabStop = False
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.TabIndex = 115
        '
        'PictureBox31
        '
        Me.PictureBox31.Location = New System.Drawing.Point(852, 328)
        Me.PictureBox31.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox31.BackColor = System.Drawing.Color.Silver
        Me.PictureBox31.TabStop = False
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.TabIndex = 116
        '
        'PictureBox30
        '
        Me.PictureBox30.Location = New System.Drawing.Point(822, 328)
        Me.PictureBox30.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox30.BackColor = System.Drawing.Color.Silver
        Me.PictureBox30.TabStop = False
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.TabIndex = 117
        '
        'PictureBox34
        '
        Me.PictureBox34.Location = New System.Drawing.Point(942, 328)
        Me.PictureBox34.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox34.BackColor = System.Drawing.Color.Silver
        Me.PictureBox34.TabStop = False
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.TabIndex = 118
        '
        'PictureBox29
        '
        Me.PictureBox29.Location = New System.Drawing.Point(792, 328)
        Me.PictureBox29.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox29.BackColor = System.Drawing.Color.Silver
        Me.PictureBox29.TabStop = False
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.TabIndex = 119
        '
        'PictureBox28
        '
        Me.PictureBox28.Location = New System.Drawing.Point(762, 328)
        Me.PictureBox28.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox28.BackColor = System.Drawing.Color.Silver
        Me.PictureBox28.TabStop = False
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.TabIndex = 120
        '
        'PictureBox27
        '
        Me.PictureBox27.Location = New System.Drawing.Point(732, 328)
        Me.PictureBox27.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox27.BackColor = System.Drawing.Color.Silver
        Me.PictureBox27.TabStop = False
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.TabIndex = 121
        '
        'PictureBox26
        '
        Me.PictureBox26.Location = New System.Drawing.Point(702, 328)
        Me.PictureBox26.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox26.BackColor = System.Drawing.Color.Silver
        Me.PictureBox26.TabStop = False
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.TabIndex = 122
        '
        'PictureBox25
        '
        Me.PictureBox25.Location = New System.Drawing.Point(672, 328)
        Me.PictureBox25.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox25.BackColor = System.Drawing.Color.Silver
        Me.PictureBox25.TabStop = False
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.TabIndex = 123
        '
        'PictureBox24
        '
        Me.PictureBox24.Location = New System.Drawing.Point(642, 328)
        Me.PictureBox24.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox24.BackColor = System.Drawing.Color.Silver
        Me.PictureBox24.TabStop = False
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.TabIndex = 124
        '
        'PictureBox23
        '
        Me.PictureBox23.Location = New System.Drawing.Point(612, 328)
        Me.PictureBox23.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox23.BackColor = System.Drawing.Color.Silver
        Me.PictureBox23.TabStop = False
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.TabIndex = 125
        '
        'PictureBox22
        '
        Me.PictureBox22.Location = New System.Drawing.Point(582, 328)
        Me.PictureBox22.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox22.BackColor = System.Drawing.Color.Silver
        Me.PictureBox22.TabStop = False
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.TabIndex = 126
        '
        'PictureBox21
        '
        Me.PictureBox21.Location = New System.Drawing.Point(552, 328)
        Me.PictureBox21.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox21.BackColor = System.Drawing.Color.Silver
        Me.PictureBox21.TabStop = False
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.TabIndex = 127
        '
        'PictureBox20
        '
        Me.PictureBox20.Location = New System.Drawing.Point(522, 328)
        Me.PictureBox20.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox20.BackColor = System.Drawing.Color.Silver
        Me.PictureBox20.TabStop = False
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.TabIndex = 128
        '
        'PictureBox19
        '
        Me.PictureBox19.Location = New System.Drawing.Point(492, 328)
        Me.PictureBox19.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox19.BackColor = System.Drawing.Color.Silver
        Me.PictureBox19.TabStop = False
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.TabIndex = 129
        '
        'PictureBox18
        '
        Me.PictureBox18.Location = New System.Drawing.Point(462, 328)
        Me.PictureBox18.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox18.BackColor = System.Drawing.Color.Silver
        Me.PictureBox18.TabStop = False
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabIndex = 130
        '
        'PictureBox17
        '
        Me.PictureBox17.Location = New System.Drawing.Point(432, 328)
        Me.PictureBox17.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox17.BackColor = System.Drawing.Color.Silver
        Me.PictureBox17.TabStop = False
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabIndex = 131
        '
        'PictureBox16
        '
        Me.PictureBox16.Location = New System.Drawing.Point(402, 328)
        Me.PictureBox16.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox16.BackColor = System.Drawing.Color.Silver
        Me.PictureBox16.TabStop = False
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabIndex = 132
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(372, 328)
        Me.PictureBox15.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox15.BackColor = System.Drawing.Color.Silver
        Me.PictureBox15.TabStop = False
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabIndex = 133
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(342, 328)
        Me.PictureBox14.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox14.BackColor = System.Drawing.Color.Silver
        Me.PictureBox14.TabStop = False
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabIndex = 134
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(312, 328)
        Me.PictureBox13.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox13.BackColor = System.Drawing.Color.Silver
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabIndex = 135
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(282, 328)
        Me.PictureBox12.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox12.BackColor = System.Drawing.Color.Silver
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabIndex = 136
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(252, 328)
        Me.PictureBox11.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox11.BackColor = System.Drawing.Color.Silver
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabIndex = 137
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(222, 328)
        Me.PictureBox10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox10.BackColor = System.Drawing.Color.Silver
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabIndex = 138
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(192, 328)
        Me.PictureBox9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox9.BackColor = System.Drawing.Color.Silver
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabIndex = 139
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(162, 328)
        Me.PictureBox8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox8.BackColor = System.Drawing.Color.Silver
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabIndex = 140
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(132, 328)
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.BackColor = System.Drawing.Color.Silver
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabIndex = 141
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(102, 328)
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.BackColor = System.Drawing.Color.Silver
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabIndex = 142
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(72, 328)
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.BackColor = System.Drawing.Color.Silver
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabIndex = 143
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(42, 328)
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.BackColor = System.Drawing.Color.Silver
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabIndex = 144
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(12, 328)
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.BackColor = System.Drawing.Color.Silver
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabIndex = 145
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(110, 683)
        Me.Button3.Size = New System.Drawing.Size(90, 23)
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 146
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(502, 380)
        Me.Label127.Size = New System.Drawing.Size(90, 13)
        Me.Label127.Text = "Label127"
        Me.Label127.Name = "Label127"
        Me.Label127.TabIndex = 147
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Label128
        '
        Me.Label128.Location = New System.Drawing.Point(600, 380)
        Me.Label128.Size = New System.Drawing.Size(90, 13)
        Me.Label128.Text = "Label128"
        Me.Label128.Name = "Label128"
        Me.Label128.TabIndex = 148
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(698, 380)
        Me.Label129.Size = New System.Drawing.Size(90, 13)
        Me.Label129.Text = "Label129"
        Me.Label129.Name = "Label129"
        Me.Label129.TabIndex = 149
        '
        'MaskedTextBox17
        '
        Me.MaskedTextBox17.Location = New System.Drawing.Point(140, 626)
        Me.MaskedTextBox17.Size = New System.Drawing.Size(120, 20)
        Me.MaskedTextBox17.Name = "MaskedTextBox17"
        Me.MaskedTextBox17.TabIndex = 150
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(115, 656)
        Me.CheckBox3.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.TabIndex = 151
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(424, 656)
        Me.CheckBox6.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.TabIndex = 152
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(321, 656)
        Me.CheckBox5.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox5.Text = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.TabIndex = 153
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(218, 656)
        Me.CheckBox4.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox4.Text = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.TabIndex = 154
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(524, 570)
        Me.TextBox43.Size = New System.Drawing.Size(120, 20)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.TabIndex = 155
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(140, 570)
        Me.TextBox40.Size = New System.Drawing.Size(120, 20)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.TabIndex = 156
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(396, 570)
        Me.TextBox42.Size = New System.Drawing.Size(120, 20)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.TabIndex = 157
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(268, 570)
        Me.TextBox41.Size = New System.Drawing.Size(120, 20)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.TabIndex = 158
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(12, 570)
        Me.TextBox39.Size = New System.Drawing.Size(120, 20)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.TabIndex = 159
        '
        'Label160
        '
        Me.Label160.Location = New System.Drawing.Point(306, 399)
        Me.Label160.Size = New System.Drawing.Size(90, 13)
        Me.Label160.Text = "Label160"
        Me.Label160.Name = "Label160"
        Me.Label160.TabIndex = 160
        '
        'Label161
        '
        Me.Label161.Location = New System.Drawing.Point(404, 399)
        Me.Label161.Size = New System.Drawing.Size(90, 13)
        Me.Label161.Text = "Label161"
        Me.Label161.Name = "Label161"
        Me.Label161.TabIndex = 161
        '
        'Label166
        '
        Me.Label166.Location = New System.Drawing.Point(894, 399)
        Me.Label166.Size = New System.Drawing.Size(90, 13)
        Me.Label166.Text = "Label166"
        Me.Label166.Name = "Label166"
        Me.Label166.TabIndex = 162
        '
        'Label165
        '
        Me.Label165.Location = New System.Drawing.Point(796, 399)
        Me.Label165.Size = New System.Drawing.Size(90, 13)
        Me.Label165.Text = "Label165"
        Me.Label165.Name = "Label165"
        Me.Label165.TabIndex = 163
        '
        'Label164
        '
        Me.Label164.Location = New System.Drawing.Point(698, 399)
        Me.Label164.Size = New System.Drawing.Size(90, 13)
        Me.Label164.Text = "Label164"
        Me.Label164.Name = "Label164"
        Me.Label164.TabIndex = 164
        '
        'Label163
        '
        Me.Label163.Location = New System.Drawing.Point(600, 399)
        Me.Label163.Size = New System.Drawing.Size(90, 13)
        Me.Label163.Text = "Label163"
        Me.Label163.Name = "Label163"
        Me.Label163.TabIndex = 165
        '
        'Label162
        '
        Me.Label162.Location = New System.Drawing.Point(502, 399)
        Me.Label162.Size = New System.Drawing.Size(90, 13)
        Me.Label162.Text = "Label162"
        Me.Label162.Name = "Label162"
        Me.Label162.TabIndex = 166
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(894, 683)
        Me.Button20.Size = New System.Drawing.Size(90, 23)
        Me.Button20.Text = "Button20"
        Me.Button20.UseVisualStyleBackColor = True
        Me.Button20.Name = "Button20"
        Me.Button20.TabIndex = 167
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(208, 712)
        Me.Button24.Size = New System.Drawing.Size(90, 23)
        Me.Button24.Text = "Button24"
        Me.Button24.UseVisualStyleBackColor = True
        Me.Button24.Name = "Button24"
        Me.Button24.TabIndex = 168
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(110, 712)
        Me.Button22.Size = New System.Drawing.Size(90, 23)
        Me.Button22.Text = "Button22"
        Me.Button22.UseVisualStyleBackColor = True
        Me.Button22.Name = "Button22"
        Me.Button22.TabIndex = 169
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(12, 712)
        Me.Button21.Size = New System.Drawing.Size(90, 23)
        Me.Button21.Text = "Button21"
        Me.Button21.UseVisualStyleBackColor = True
        Me.Button21.Name = "Button21"
        Me.Button21.TabIndex = 170
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(64, 228)
        Me.Button14.Size = New System.Drawing.Size(118, 23)
        Me.Button14.Text = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        Me.Button14.Name = "Button14"
        Me.Button14.TabIndex = 8
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(64, 228)
        Me.Button13.Size = New System.Drawing.Size(118, 23)
        Me.Button13.Text = "Button13"
        Me.Button13.UseVisualStyleBackColor = True
        Me.Button13.Name = "Button13"
        Me.Button13.TabIndex = 16
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(64, 228)
        Me.Button12.Size = New System.Drawing.Size(118, 23)
        Me.Button12.Text = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        Me.Button12.Name = "Button12"
        Me.Button12.TabIndex = 16
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 656)
        Me.CheckBox1.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 171
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(10, 62)
        Me.CheckBox9.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox9.Text = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.DatentransferToolStripMenuItem, Me.ExtrasToolStripMenuItem, Me.InfoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Size = New System.Drawing.Size(1004, 24)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.TabIndex = 172
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(64, 228)
        Me.Button10.Size = New System.Drawing.Size(118, 23)
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Name = "Button10"
        Me.Button10.TabIndex = 8
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(64, 228)
        Me.Button11.Size = New System.Drawing.Size(118, 23)
        Me.Button11.Text = "Button11"
        Me.Button11.UseVisualStyleBackColor = True
        Me.Button11.Name = "Button11"
        Me.Button11.TabIndex = 8
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(698, 683)
        Me.Button17.Size = New System.Drawing.Size(90, 23)
        Me.Button17.Text = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        Me.Button17.Name = "Button17"
        Me.Button17.TabIndex = 173
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(796, 683)
        Me.Button18.Size = New System.Drawing.Size(90, 23)
        Me.Button18.Text = "Button18"
        Me.Button18.UseVisualStyleBackColor = True
        Me.Button18.Name = "Button18"
        Me.Button18.TabIndex = 174
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(502, 712)
        Me.Button28.Size = New System.Drawing.Size(90, 23)
        Me.Button28.Text = "Button28"
        Me.Button28.UseVisualStyleBackColor = True
        Me.Button28.Name = "Button28"
        Me.Button28.TabIndex = 175
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(600, 712)
        Me.Button29.Size = New System.Drawing.Size(90, 23)
        Me.Button29.Text = "Button29"
        Me.Button29.UseVisualStyleBackColor = True
        Me.Button29.Name = "Button29"
        Me.Button29.TabIndex = 176
        '
        'Label159
        '
        Me.Label159.Location = New System.Drawing.Point(208, 399)
        Me.Label159.Size = New System.Drawing.Size(90, 13)
        Me.Label159.Text = "Label159"
        Me.Label159.Name = "Label159"
        Me.Label159.TabIndex = 177
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 745)
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabIndex = 178
        '
        'PictureBox68
        '
        Me.PictureBox68.Location = New System.Drawing.Point(76, 745)
        Me.PictureBox68.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox68.BackColor = System.Drawing.Color.Silver
        Me.PictureBox68.TabStop = False
        Me.PictureBox68.Name = "PictureBox68"
        Me.PictureBox68.TabIndex = 179
        '
        'PictureBox69
        '
        Me.PictureBox69.Location = New System.Drawing.Point(108, 745)
        Me.PictureBox69.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox69.BackColor = System.Drawing.Color.Silver
        Me.PictureBox69.TabStop = False
        Me.PictureBox69.Name = "PictureBox69"
        Me.PictureBox69.TabIndex = 180
        '
        'PictureBox70
        '
        Me.PictureBox70.Location = New System.Drawing.Point(140, 745)
        Me.PictureBox70.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox70.BackColor = System.Drawing.Color.Silver
        Me.PictureBox70.TabStop = False
        Me.PictureBox70.Name = "PictureBox70"
        Me.PictureBox70.TabIndex = 181
        '
        'PictureBox71
        '
        Me.PictureBox71.Location = New System.Drawing.Point(172, 745)
        Me.PictureBox71.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox71.BackColor = System.Drawing.Color.Silver
        Me.PictureBox71.TabStop = False
        Me.PictureBox71.Name = "PictureBox71"
        Me.PictureBox71.TabIndex = 182
        '
        'PictureBox72
        '
        Me.PictureBox72.Location = New System.Drawing.Point(204, 745)
        Me.PictureBox72.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox72.BackColor = System.Drawing.Color.Silver
        Me.PictureBox72.TabStop = False
        Me.PictureBox72.Name = "PictureBox72"
        Me.PictureBox72.TabIndex = 183
        '
        'PictureBox74
        '
        Me.PictureBox74.Location = New System.Drawing.Point(268, 745)
        Me.PictureBox74.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox74.BackColor = System.Drawing.Color.Silver
        Me.PictureBox74.TabStop = False
        Me.PictureBox74.Name = "PictureBox74"
        Me.PictureBox74.TabIndex = 184
        '
        'PictureBox75
        '
        Me.PictureBox75.Location = New System.Drawing.Point(300, 745)
        Me.PictureBox75.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox75.BackColor = System.Drawing.Color.Silver
        Me.PictureBox75.TabStop = False
        Me.PictureBox75.Name = "PictureBox75"
        Me.PictureBox75.TabIndex = 185
        '
        'PictureBox76
        '
        Me.PictureBox76.Location = New System.Drawing.Point(332, 745)
        Me.PictureBox76.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox76.BackColor = System.Drawing.Color.Silver
        Me.PictureBox76.TabStop = False
        Me.PictureBox76.Name = "PictureBox76"
        Me.PictureBox76.TabIndex = 186
        '
        'PictureBox77
        '
        Me.PictureBox77.Location = New System.Drawing.Point(364, 745)
        Me.PictureBox77.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox77.BackColor = System.Drawing.Color.Silver
        Me.PictureBox77.TabStop = False
        Me.PictureBox77.Name = "PictureBox77"
        Me.PictureBox77.TabIndex = 187
        '
        'PictureBox78
        '
        Me.PictureBox78.Location = New System.Drawing.Point(396, 745)
        Me.PictureBox78.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox78.BackColor = System.Drawing.Color.Silver
        Me.PictureBox78.TabStop = False
        Me.PictureBox78.Name = "PictureBox78"
        Me.PictureBox78.TabIndex = 188
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(216, 781)
        Me.RichTextBox2.Size = New System.Drawing.Size(40, 20)
        Me.RichTextBox2.Visible = False
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.TabIndex = 189
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Location = New System.Drawing.Point(260, 781)
        Me.RichTextBox3.Size = New System.Drawing.Size(40, 20)
        Me.RichTextBox3.Visible = False
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.TabIndex = 190
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.ÖffnenToolStripMenuItem, Me.SpeichernUnterToolStripMenuItem, Me.DatensatzSchließenToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Text = "Neu"
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        Me.ÖffnenToolStripMenuItem.Text = "Öffnen"
        '
        'SpeichernUnterToolStripMenuItem
        '
        Me.SpeichernUnterToolStripMenuItem.Name = "SpeichernUnterToolStripMenuItem"
        Me.SpeichernUnterToolStripMenuItem.Text = "Speichern unter"
        '
        'DatensatzSchließenToolStripMenuItem
        '
        Me.DatensatzSchließenToolStripMenuItem.Name = "DatensatzSchließenToolStripMenuItem"
        Me.DatensatzSchließenToolStripMenuItem.Text = "Datensatz schließen"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'DatentransferToolStripMenuItem
        '
        Me.DatentransferToolStripMenuItem.Name = "DatentransferToolStripMenuItem"
        Me.DatentransferToolStripMenuItem.Text = "Datentransfer"
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KonfigurationsTestToolStripMenuItem, Me.TCPTestToolStripMenuItem, Me.ErweiterteKonfigurationToolStripMenuItem, Me.ExpertenAnsichtToolStripMenuItem, Me.HandbuchÖffnenF1ToolStripMenuItem, Me.TASRemoteSupportStartenToolStripMenuItem})
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        Me.ExtrasToolStripMenuItem.Text = "Extras"
        '
        'KonfigurationsTestToolStripMenuItem
        '
        Me.KonfigurationsTestToolStripMenuItem.Name = "KonfigurationsTestToolStripMenuItem"
        Me.KonfigurationsTestToolStripMenuItem.Text = "Konfigurationstest"
        '
        'TCPTestToolStripMenuItem
        '
        Me.TCPTestToolStripMenuItem.Name = "TCPTestToolStripMenuItem"
        Me.TCPTestToolStripMenuItem.Text = "TCP-Test"
        '
        'ErweiterteKonfigurationToolStripMenuItem
        '
        Me.ErweiterteKonfigurationToolStripMenuItem.Name = "ErweiterteKonfigurationToolStripMenuItem"
        Me.ErweiterteKonfigurationToolStripMenuItem.Text = "Erweiterte Konfiguration"
        '
        'ExpertenAnsichtToolStripMenuItem
        '
        Me.ExpertenAnsichtToolStripMenuItem.Name = "ExpertenAnsichtToolStripMenuItem"
        Me.ExpertenAnsichtToolStripMenuItem.Text = "Experten-Ansicht"
        '
        'HandbuchÖffnenF1ToolStripMenuItem
        '
        Me.HandbuchÖffnenF1ToolStripMenuItem.Name = "HandbuchÖffnenF1ToolStripMenuItem"
        Me.HandbuchÖffnenF1ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HandbuchÖffnenF1ToolStripMenuItem.Text = "Handbuch öffnen (F1)"
        '
        'TASRemoteSupportStartenToolStripMenuItem
        '
        Me.TASRemoteSupportStartenToolStripMenuItem.Name = "TASRemoteSupportStartenToolStripMenuItem"
        Me.TASRemoteSupportStartenToolStripMenuItem.Text = "TAS Remote Support starten"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1004, 700)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.PictureBox92)
        Me.Controls.Add(Me.PictureBox91)
        Me.Controls.Add(Me.PictureBox80)
        Me.Controls.Add(Me.PictureBox79)
        Me.Controls.Add(Me.PictureBox78)
        Me.Controls.Add(Me.PictureBox77)
        Me.Controls.Add(Me.PictureBox76)
        Me.Controls.Add(Me.PictureBox75)
        Me.Controls.Add(Me.PictureBox74)
        Me.Controls.Add(Me.PictureBox73)
        Me.Controls.Add(Me.PictureBox72)
        Me.Controls.Add(Me.PictureBox71)
        Me.Controls.Add(Me.PictureBox70)
        Me.Controls.Add(Me.PictureBox69)
        Me.Controls.Add(Me.PictureBox68)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.MaskedTextBox17)
        Me.Controls.Add(Me.MaskedTextBox13)
        Me.Controls.Add(Me.TextBox51)
        Me.Controls.Add(Me.TextBox50)
        Me.Controls.Add(Me.TextBox49)
        Me.Controls.Add(Me.TextBox48)
        Me.Controls.Add(Me.TextBox47)
        Me.Controls.Add(Me.TextBox46)
        Me.Controls.Add(Me.TextBox45)
        Me.Controls.Add(Me.TextBox44)
        Me.Controls.Add(Me.TextBox43)
        Me.Controls.Add(Me.TextBox42)
        Me.Controls.Add(Me.TextBox41)
        Me.Controls.Add(Me.TextBox40)
        Me.Controls.Add(Me.TextBox39)
        Me.Controls.Add(Me.TextBox38)
        Me.Controls.Add(Me.TextBox37)
        Me.Controls.Add(Me.TextBox36)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.ComboBox13)
        Me.Controls.Add(Me.ComboBox12)
        Me.Controls.Add(Me.ComboBox11)
        Me.Controls.Add(Me.ComboBox10)
        Me.Controls.Add(Me.ComboBox9)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label189)
        Me.Controls.Add(Me.Label188)
        Me.Controls.Add(Me.Label187)
        Me.Controls.Add(Me.Label186)
        Me.Controls.Add(Me.Label185)
        Me.Controls.Add(Me.Label184)
        Me.Controls.Add(Me.Label183)
        Me.Controls.Add(Me.Label177)
        Me.Controls.Add(Me.Label176)
        Me.Controls.Add(Me.Label174)
        Me.Controls.Add(Me.Label173)
        Me.Controls.Add(Me.Label172)
        Me.Controls.Add(Me.Label171)
        Me.Controls.Add(Me.Label169)
        Me.Controls.Add(Me.Label168)
        Me.Controls.Add(Me.Label166)
        Me.Controls.Add(Me.Label165)
        Me.Controls.Add(Me.Label164)
        Me.Controls.Add(Me.Label163)
        Me.Controls.Add(Me.Label162)
        Me.Controls.Add(Me.Label161)
        Me.Controls.Add(Me.Label160)
        Me.Controls.Add(Me.Label159)
        Me.Controls.Add(Me.Label158)
        Me.Controls.Add(Me.Label148)
        Me.Controls.Add(Me.Label138)
        Me.Controls.Add(Me.Label133)
        Me.Controls.Add(Me.Label129)
        Me.Controls.Add(Me.Label128)
        Me.Controls.Add(Me.Label127)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox67)
        Me.Controls.Add(Me.PictureBox66)
        Me.Controls.Add(Me.PictureBox65)
        Me.Controls.Add(Me.PictureBox64)
        Me.Controls.Add(Me.PictureBox63)
        Me.Controls.Add(Me.PictureBox62)
        Me.Controls.Add(Me.PictureBox61)
        Me.Controls.Add(Me.PictureBox60)
        Me.Controls.Add(Me.PictureBox59)
        Me.Controls.Add(Me.PictureBox58)
        Me.Controls.Add(Me.PictureBox57)
        Me.Controls.Add(Me.PictureBox56)
        Me.Controls.Add(Me.PictureBox55)
        Me.Controls.Add(Me.PictureBox54)
        Me.Controls.Add(Me.PictureBox53)
        Me.Controls.Add(Me.PictureBox52)
        Me.Controls.Add(Me.PictureBox51)
        Me.Controls.Add(Me.PictureBox50)
        Me.Controls.Add(Me.PictureBox49)
        Me.Controls.Add(Me.PictureBox48)
        Me.Controls.Add(Me.PictureBox47)
        Me.Controls.Add(Me.PictureBox46)
        Me.Controls.Add(Me.PictureBox45)
        Me.Controls.Add(Me.PictureBox44)
        Me.Controls.Add(Me.PictureBox43)
        Me.Controls.Add(Me.PictureBox42)
        Me.Controls.Add(Me.PictureBox41)
        Me.Controls.Add(Me.PictureBox40)
        Me.Controls.Add(Me.PictureBox39)
        Me.Controls.Add(Me.PictureBox38)
        Me.Controls.Add(Me.PictureBox37)
        Me.Controls.Add(Me.PictureBox36)
        Me.Controls.Add(Me.PictureBox34)
        Me.Controls.Add(Me.PictureBox33)
        Me.Controls.Add(Me.PictureBox32)
        Me.Controls.Add(Me.PictureBox31)
        Me.Controls.Add(Me.PictureBox30)
        Me.Controls.Add(Me.PictureBox29)
        Me.Controls.Add(Me.PictureBox28)
        Me.Controls.Add(Me.PictureBox27)
        Me.Controls.Add(Me.PictureBox26)
        Me.Controls.Add(Me.PictureBox25)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.PictureBox23)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.PictureBox21)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.PictureBox19)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.GroupBox22)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox23)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MainForm"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
