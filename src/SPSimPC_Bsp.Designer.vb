Namespace SPSimPC_Bsp
Partial Class SPSimPC_Bsp
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents List2 As System.Windows.Forms.ListBox
	Public WithEvents WriteDBST As System.Windows.Forms.Button
	Public WithEvents ReadDBST As System.Windows.Forms.Button
	Public WithEvents DBNr As System.Windows.Forms.TextBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents WriteMulti As System.Windows.Forms.Button
	Public WithEvents ReadMulti As System.Windows.Forms.Button
	Public WithEvents DBNrMulti As System.Windows.Forms.TextBox
	Public WithEvents AnzahlMulti As System.Windows.Forms.TextBox
	Public WithEvents AdresseMulti As System.Windows.Forms.TextBox
	Public WithEvents MultiB As System.Windows.Forms.RadioButton
	Public WithEvents MultiM As System.Windows.Forms.RadioButton
	Public WithEvents MultiA As System.Windows.Forms.RadioButton
	Public WithEvents MultiE As System.Windows.Forms.RadioButton
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents WriteSing As System.Windows.Forms.Button
	Public WithEvents ReadSing As System.Windows.Forms.Button
	Public WithEvents ValueSing As System.Windows.Forms.TextBox
	Public WithEvents DBNrSing As System.Windows.Forms.TextBox
	Public WithEvents AdresseSing As System.Windows.Forms.TextBox
	Public WithEvents Bitnummer As System.Windows.Forms.TextBox
	Public WithEvents Gleitpunkt As System.Windows.Forms.RadioButton
	Public WithEvents Doppelwort As System.Windows.Forms.RadioButton
	Public WithEvents Wortweise As System.Windows.Forms.RadioButton
	Public WithEvents Byteweise As System.Windows.Forms.RadioButton
	Public WithEvents Bitweise As System.Windows.Forms.RadioButton
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents TypSingB As System.Windows.Forms.RadioButton
	Public WithEvents TypSingT As System.Windows.Forms.RadioButton
	Public WithEvents TypSingZ As System.Windows.Forms.RadioButton
	Public WithEvents TypSingM As System.Windows.Forms.RadioButton
	Public WithEvents TypSingA As System.Windows.Forms.RadioButton
	Public WithEvents TypSingE As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents CheckHex As System.Windows.Forms.CheckBox
	Friend WithEvents CheckHex2 As System.Windows.Forms.CheckBox
	Friend WithEvents checkHex3 As System.Windows.Forms.CheckBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame5 = New System.Windows.Forms.GroupBox()
		Me.checkHex3 = New System.Windows.Forms.CheckBox()
		Me.List2 = New System.Windows.Forms.ListBox()
		Me.WriteDBST = New System.Windows.Forms.Button()
		Me.ReadDBST = New System.Windows.Forms.Button()
		Me.DBNr = New System.Windows.Forms.TextBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Frame4 = New System.Windows.Forms.GroupBox()
		Me.CheckHex2 = New System.Windows.Forms.CheckBox()
		Me.List1 = New System.Windows.Forms.ListBox()
		Me.WriteMulti = New System.Windows.Forms.Button()
		Me.ReadMulti = New System.Windows.Forms.Button()
		Me.DBNrMulti = New System.Windows.Forms.TextBox()
		Me.AnzahlMulti = New System.Windows.Forms.TextBox()
		Me.AdresseMulti = New System.Windows.Forms.TextBox()
		Me.MultiB = New System.Windows.Forms.RadioButton()
		Me.MultiM = New System.Windows.Forms.RadioButton()
		Me.MultiA = New System.Windows.Forms.RadioButton()
		Me.MultiE = New System.Windows.Forms.RadioButton()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.CheckHex = New System.Windows.Forms.CheckBox()
		Me.WriteSing = New System.Windows.Forms.Button()
		Me.ReadSing = New System.Windows.Forms.Button()
		Me.ValueSing = New System.Windows.Forms.TextBox()
		Me.DBNrSing = New System.Windows.Forms.TextBox()
		Me.AdresseSing = New System.Windows.Forms.TextBox()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me.Bitnummer = New System.Windows.Forms.TextBox()
		Me.Gleitpunkt = New System.Windows.Forms.RadioButton()
		Me.Doppelwort = New System.Windows.Forms.RadioButton()
		Me.Wortweise = New System.Windows.Forms.RadioButton()
		Me.Byteweise = New System.Windows.Forms.RadioButton()
		Me.Bitweise = New System.Windows.Forms.RadioButton()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.TypSingB = New System.Windows.Forms.RadioButton()
		Me.TypSingT = New System.Windows.Forms.RadioButton()
		Me.TypSingZ = New System.Windows.Forms.RadioButton()
		Me.TypSingM = New System.Windows.Forms.RadioButton()
		Me.TypSingA = New System.Windows.Forms.RadioButton()
		Me.TypSingE = New System.Windows.Forms.RadioButton()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Frame5.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(Me.checkHex3)
		Me.Frame5.Controls.Add(Me.List2)
		Me.Frame5.Controls.Add(Me.WriteDBST)
		Me.Frame5.Controls.Add(Me.ReadDBST)
		Me.Frame5.Controls.Add(Me.DBNr)
		Me.Frame5.Controls.Add(Me.Label11)
		Me.Frame5.Controls.Add(Me.Label10)
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(544, 8)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(249, 337)
		Me.Frame5.TabIndex = 39
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "DB lesen / Schreiben"
		'
		'checkHex3
		'
		Me.checkHex3.AutoSize = True
		Me.checkHex3.Location = New System.Drawing.Point(8, 202)
		Me.checkHex3.Name = "checkHex3"
		Me.checkHex3.Size = New System.Drawing.Size(45, 17)
		Me.checkHex3.TabIndex = 46
		Me.checkHex3.Text = "Hex"
		Me.checkHex3.UseVisualStyleBackColor = True
		'
		'List2
		'
		Me.List2.BackColor = System.Drawing.SystemColors.Window
		Me.List2.Cursor = System.Windows.Forms.Cursors.Default
		Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List2.Location = New System.Drawing.Point(144, 32)
		Me.List2.Name = "List2"
		Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List2.Size = New System.Drawing.Size(97, 238)
		Me.List2.TabIndex = 46
		'
		'WriteDBST
		'
		Me.WriteDBST.BackColor = System.Drawing.SystemColors.Control
		Me.WriteDBST.Cursor = System.Windows.Forms.Cursors.Default
		Me.WriteDBST.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WriteDBST.Location = New System.Drawing.Point(144, 304)
		Me.WriteDBST.Name = "WriteDBST"
		Me.WriteDBST.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WriteDBST.Size = New System.Drawing.Size(81, 25)
		Me.WriteDBST.TabIndex = 44
		Me.WriteDBST.Text = "Schreiben"
		Me.WriteDBST.UseVisualStyleBackColor = False
		'
		'ReadDBST
		'
		Me.ReadDBST.BackColor = System.Drawing.SystemColors.Control
		Me.ReadDBST.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReadDBST.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReadDBST.Location = New System.Drawing.Point(16, 304)
		Me.ReadDBST.Name = "ReadDBST"
		Me.ReadDBST.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ReadDBST.Size = New System.Drawing.Size(81, 25)
		Me.ReadDBST.TabIndex = 43
		Me.ReadDBST.Text = "Lesen"
		Me.ReadDBST.UseVisualStyleBackColor = False
		'
		'DBNr
		'
		Me.DBNr.AcceptsReturn = True
		Me.DBNr.BackColor = System.Drawing.SystemColors.Window
		Me.DBNr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.DBNr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DBNr.Location = New System.Drawing.Point(8, 176)
		Me.DBNr.MaxLength = 0
		Me.DBNr.Name = "DBNr"
		Me.DBNr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DBNr.Size = New System.Drawing.Size(73, 20)
		Me.DBNr.TabIndex = 42
		Me.DBNr.Text = "0"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(8, 160)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(88, 17)
		Me.Label11.TabIndex = 41
		Me.Label11.Text = "DB Nummer"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(144, 16)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(33, 17)
		Me.Label10.TabIndex = 40
		Me.Label10.Text = "Inhalt"
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.CheckHex2)
		Me.Frame4.Controls.Add(Me.List1)
		Me.Frame4.Controls.Add(Me.WriteMulti)
		Me.Frame4.Controls.Add(Me.ReadMulti)
		Me.Frame4.Controls.Add(Me.DBNrMulti)
		Me.Frame4.Controls.Add(Me.AnzahlMulti)
		Me.Frame4.Controls.Add(Me.AdresseMulti)
		Me.Frame4.Controls.Add(Me.MultiB)
		Me.Frame4.Controls.Add(Me.MultiM)
		Me.Frame4.Controls.Add(Me.MultiA)
		Me.Frame4.Controls.Add(Me.MultiE)
		Me.Frame4.Controls.Add(Me.Label9)
		Me.Frame4.Controls.Add(Me.Label8)
		Me.Frame4.Controls.Add(Me.Label7)
		Me.Frame4.Controls.Add(Me.Label6)
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(280, 8)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(257, 337)
		Me.Frame4.TabIndex = 23
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Mehrere Werte"
		'
		'CheckHex2
		'
		Me.CheckHex2.AutoSize = True
		Me.CheckHex2.Location = New System.Drawing.Point(8, 96)
		Me.CheckHex2.Name = "CheckHex2"
		Me.CheckHex2.Size = New System.Drawing.Size(45, 17)
		Me.CheckHex2.TabIndex = 38
		Me.CheckHex2.Text = "Hex"
		Me.CheckHex2.UseVisualStyleBackColor = True
		'
		'List1
		'
		Me.List1.BackColor = System.Drawing.SystemColors.Window
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.ImeMode = System.Windows.Forms.ImeMode.On
		Me.List1.Location = New System.Drawing.Point(152, 32)
		Me.List1.Name = "List1"
		Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List1.Size = New System.Drawing.Size(97, 238)
		Me.List1.TabIndex = 45
		'
		'WriteMulti
		'
		Me.WriteMulti.BackColor = System.Drawing.SystemColors.Control
		Me.WriteMulti.Cursor = System.Windows.Forms.Cursors.Default
		Me.WriteMulti.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WriteMulti.Location = New System.Drawing.Point(152, 304)
		Me.WriteMulti.Name = "WriteMulti"
		Me.WriteMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WriteMulti.Size = New System.Drawing.Size(81, 25)
		Me.WriteMulti.TabIndex = 38
		Me.WriteMulti.Text = "Schreiben"
		Me.WriteMulti.UseVisualStyleBackColor = False
		'
		'ReadMulti
		'
		Me.ReadMulti.BackColor = System.Drawing.SystemColors.Control
		Me.ReadMulti.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReadMulti.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReadMulti.Location = New System.Drawing.Point(24, 304)
		Me.ReadMulti.Name = "ReadMulti"
		Me.ReadMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ReadMulti.Size = New System.Drawing.Size(81, 25)
		Me.ReadMulti.TabIndex = 34
		Me.ReadMulti.Text = "Lesen"
		Me.ReadMulti.UseVisualStyleBackColor = False
		'
		'DBNrMulti
		'
		Me.DBNrMulti.AcceptsReturn = True
		Me.DBNrMulti.BackColor = System.Drawing.SystemColors.Window
		Me.DBNrMulti.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.DBNrMulti.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DBNrMulti.Location = New System.Drawing.Point(24, 272)
		Me.DBNrMulti.MaxLength = 0
		Me.DBNrMulti.Name = "DBNrMulti"
		Me.DBNrMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DBNrMulti.Size = New System.Drawing.Size(73, 20)
		Me.DBNrMulti.TabIndex = 33
		Me.DBNrMulti.Text = "0"
		'
		'AnzahlMulti
		'
		Me.AnzahlMulti.AcceptsReturn = True
		Me.AnzahlMulti.BackColor = System.Drawing.SystemColors.Window
		Me.AnzahlMulti.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.AnzahlMulti.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AnzahlMulti.Location = New System.Drawing.Point(24, 224)
		Me.AnzahlMulti.MaxLength = 0
		Me.AnzahlMulti.Name = "AnzahlMulti"
		Me.AnzahlMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AnzahlMulti.Size = New System.Drawing.Size(73, 20)
		Me.AnzahlMulti.TabIndex = 31
		Me.AnzahlMulti.Text = "0"
		'
		'AdresseMulti
		'
		Me.AdresseMulti.AcceptsReturn = True
		Me.AdresseMulti.BackColor = System.Drawing.SystemColors.Window
		Me.AdresseMulti.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.AdresseMulti.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AdresseMulti.Location = New System.Drawing.Point(24, 176)
		Me.AdresseMulti.MaxLength = 0
		Me.AdresseMulti.Name = "AdresseMulti"
		Me.AdresseMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AdresseMulti.Size = New System.Drawing.Size(73, 20)
		Me.AdresseMulti.TabIndex = 29
		Me.AdresseMulti.Text = "0"
		'
		'MultiB
		'
		Me.MultiB.BackColor = System.Drawing.SystemColors.Control
		Me.MultiB.Cursor = System.Windows.Forms.Cursors.Default
		Me.MultiB.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MultiB.Location = New System.Drawing.Point(8, 80)
		Me.MultiB.Name = "MultiB"
		Me.MultiB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MultiB.Size = New System.Drawing.Size(96, 17)
		Me.MultiB.TabIndex = 27
		Me.MultiB.TabStop = True
		Me.MultiB.Text = "Datenbyte"
		Me.MultiB.UseVisualStyleBackColor = False
		'
		'MultiM
		'
		Me.MultiM.BackColor = System.Drawing.SystemColors.Control
		Me.MultiM.Cursor = System.Windows.Forms.Cursors.Default
		Me.MultiM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MultiM.Location = New System.Drawing.Point(8, 64)
		Me.MultiM.Name = "MultiM"
		Me.MultiM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MultiM.Size = New System.Drawing.Size(104, 17)
		Me.MultiM.TabIndex = 26
		Me.MultiM.TabStop = True
		Me.MultiM.Text = "Merker (Byte)"
		Me.MultiM.UseVisualStyleBackColor = False
		'
		'MultiA
		'
		Me.MultiA.BackColor = System.Drawing.SystemColors.Control
		Me.MultiA.Cursor = System.Windows.Forms.Cursors.Default
		Me.MultiA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MultiA.Location = New System.Drawing.Point(8, 48)
		Me.MultiA.Name = "MultiA"
		Me.MultiA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MultiA.Size = New System.Drawing.Size(112, 17)
		Me.MultiA.TabIndex = 25
		Me.MultiA.TabStop = True
		Me.MultiA.Text = "Ausgang (Byte)"
		Me.MultiA.UseVisualStyleBackColor = False
		'
		'MultiE
		'
		Me.MultiE.BackColor = System.Drawing.SystemColors.Control
		Me.MultiE.Cursor = System.Windows.Forms.Cursors.Default
		Me.MultiE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MultiE.Location = New System.Drawing.Point(8, 32)
		Me.MultiE.Name = "MultiE"
		Me.MultiE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MultiE.Size = New System.Drawing.Size(97, 17)
		Me.MultiE.TabIndex = 24
		Me.MultiE.TabStop = True
		Me.MultiE.Text = "Eingang (Byte)"
		Me.MultiE.UseVisualStyleBackColor = False
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(152, 16)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(89, 17)
		Me.Label9.TabIndex = 37
		Me.Label9.Text = "Werte"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(24, 256)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(96, 17)
		Me.Label8.TabIndex = 32
		Me.Label8.Text = "DB Nummer"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(16, 208)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(112, 17)
		Me.Label7.TabIndex = 30
		Me.Label7.Text = "Anzahl der Werte"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(8, 160)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(144, 17)
		Me.Label6.TabIndex = 28
		Me.Label6.Text = "Lese/Schreibe ab Adresse"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.CheckHex)
		Me.Frame1.Controls.Add(Me.WriteSing)
		Me.Frame1.Controls.Add(Me.ReadSing)
		Me.Frame1.Controls.Add(Me.ValueSing)
		Me.Frame1.Controls.Add(Me.DBNrSing)
		Me.Frame1.Controls.Add(Me.AdresseSing)
		Me.Frame1.Controls.Add(Me.Frame3)
		Me.Frame1.Controls.Add(Me.Frame2)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 8)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(265, 337)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Einzelne Werte"
		'
		'CheckHex
		'
		Me.CheckHex.AutoSize = True
		Me.CheckHex.Location = New System.Drawing.Point(215, 274)
		Me.CheckHex.Name = "CheckHex"
		Me.CheckHex.Size = New System.Drawing.Size(45, 17)
		Me.CheckHex.TabIndex = 37
		Me.CheckHex.Text = "Hex"
		Me.CheckHex.UseVisualStyleBackColor = True
		'
		'WriteSing
		'
		Me.WriteSing.BackColor = System.Drawing.SystemColors.Control
		Me.WriteSing.Cursor = System.Windows.Forms.Cursors.Default
		Me.WriteSing.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WriteSing.Location = New System.Drawing.Point(128, 304)
		Me.WriteSing.Name = "WriteSing"
		Me.WriteSing.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WriteSing.Size = New System.Drawing.Size(81, 25)
		Me.WriteSing.TabIndex = 36
		Me.WriteSing.Text = "Schreiben"
		Me.WriteSing.UseVisualStyleBackColor = False
		'
		'ReadSing
		'
		Me.ReadSing.BackColor = System.Drawing.SystemColors.Control
		Me.ReadSing.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReadSing.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ReadSing.Location = New System.Drawing.Point(16, 304)
		Me.ReadSing.Name = "ReadSing"
		Me.ReadSing.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ReadSing.Size = New System.Drawing.Size(81, 25)
		Me.ReadSing.TabIndex = 35
		Me.ReadSing.Text = "Lesen"
		Me.ReadSing.UseVisualStyleBackColor = False
		'
		'ValueSing
		'
		Me.ValueSing.AcceptsReturn = True
		Me.ValueSing.BackColor = System.Drawing.SystemColors.Window
		Me.ValueSing.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ValueSing.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ValueSing.Location = New System.Drawing.Point(16, 272)
		Me.ValueSing.MaxLength = 0
		Me.ValueSing.Name = "ValueSing"
		Me.ValueSing.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ValueSing.Size = New System.Drawing.Size(193, 20)
		Me.ValueSing.TabIndex = 22
		Me.ValueSing.Text = "0"
		'
		'DBNrSing
		'
		Me.DBNrSing.AcceptsReturn = True
		Me.DBNrSing.BackColor = System.Drawing.SystemColors.Window
		Me.DBNrSing.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.DBNrSing.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DBNrSing.Location = New System.Drawing.Point(136, 224)
		Me.DBNrSing.MaxLength = 0
		Me.DBNrSing.Name = "DBNrSing"
		Me.DBNrSing.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DBNrSing.Size = New System.Drawing.Size(73, 20)
		Me.DBNrSing.TabIndex = 20
		Me.DBNrSing.Text = "0"
		'
		'AdresseSing
		'
		Me.AdresseSing.AcceptsReturn = True
		Me.AdresseSing.BackColor = System.Drawing.SystemColors.Window
		Me.AdresseSing.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.AdresseSing.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AdresseSing.Location = New System.Drawing.Point(16, 224)
		Me.AdresseSing.MaxLength = 0
		Me.AdresseSing.Name = "AdresseSing"
		Me.AdresseSing.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AdresseSing.Size = New System.Drawing.Size(73, 20)
		Me.AdresseSing.TabIndex = 19
		Me.AdresseSing.Text = "0"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.Bitnummer)
		Me.Frame3.Controls.Add(Me.Gleitpunkt)
		Me.Frame3.Controls.Add(Me.Doppelwort)
		Me.Frame3.Controls.Add(Me.Wortweise)
		Me.Frame3.Controls.Add(Me.Byteweise)
		Me.Frame3.Controls.Add(Me.Bitweise)
		Me.Frame3.Controls.Add(Me.Label2)
		Me.Frame3.Controls.Add(Me.Label1)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(144, 16)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(113, 169)
		Me.Frame3.TabIndex = 2
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Zugriff"
		'
		'Bitnummer
		'
		Me.Bitnummer.AcceptsReturn = True
		Me.Bitnummer.BackColor = System.Drawing.SystemColors.Window
		Me.Bitnummer.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Bitnummer.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Bitnummer.Location = New System.Drawing.Point(8, 136)
		Me.Bitnummer.MaxLength = 0
		Me.Bitnummer.Name = "Bitnummer"
		Me.Bitnummer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Bitnummer.Size = New System.Drawing.Size(73, 20)
		Me.Bitnummer.TabIndex = 16
		Me.Bitnummer.Text = "0"
		'
		'Gleitpunkt
		'
		Me.Gleitpunkt.BackColor = System.Drawing.SystemColors.Control
		Me.Gleitpunkt.Cursor = System.Windows.Forms.Cursors.Default
		Me.Gleitpunkt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Gleitpunkt.Location = New System.Drawing.Point(8, 80)
		Me.Gleitpunkt.Name = "Gleitpunkt"
		Me.Gleitpunkt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Gleitpunkt.Size = New System.Drawing.Size(73, 17)
		Me.Gleitpunkt.TabIndex = 13
		Me.Gleitpunkt.TabStop = True
		Me.Gleitpunkt.Text = "Gleitpunkt"
		Me.Gleitpunkt.UseVisualStyleBackColor = False
		'
		'Doppelwort
		'
		Me.Doppelwort.BackColor = System.Drawing.SystemColors.Control
		Me.Doppelwort.Cursor = System.Windows.Forms.Cursors.Default
		Me.Doppelwort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Doppelwort.Location = New System.Drawing.Point(8, 64)
		Me.Doppelwort.Name = "Doppelwort"
		Me.Doppelwort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Doppelwort.Size = New System.Drawing.Size(81, 17)
		Me.Doppelwort.TabIndex = 12
		Me.Doppelwort.TabStop = True
		Me.Doppelwort.Text = "Doppelwort"
		Me.Doppelwort.UseVisualStyleBackColor = False
		'
		'Wortweise
		'
		Me.Wortweise.BackColor = System.Drawing.SystemColors.Control
		Me.Wortweise.Cursor = System.Windows.Forms.Cursors.Default
		Me.Wortweise.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Wortweise.Location = New System.Drawing.Point(8, 48)
		Me.Wortweise.Name = "Wortweise"
		Me.Wortweise.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Wortweise.Size = New System.Drawing.Size(88, 17)
		Me.Wortweise.TabIndex = 11
		Me.Wortweise.TabStop = True
		Me.Wortweise.Text = "Wortweise"
		Me.Wortweise.UseVisualStyleBackColor = False
		'
		'Byteweise
		'
		Me.Byteweise.BackColor = System.Drawing.SystemColors.Control
		Me.Byteweise.Cursor = System.Windows.Forms.Cursors.Default
		Me.Byteweise.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Byteweise.Location = New System.Drawing.Point(8, 32)
		Me.Byteweise.Name = "Byteweise"
		Me.Byteweise.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Byteweise.Size = New System.Drawing.Size(88, 17)
		Me.Byteweise.TabIndex = 10
		Me.Byteweise.TabStop = True
		Me.Byteweise.Text = "Byteweise"
		Me.Byteweise.UseVisualStyleBackColor = False
		'
		'Bitweise
		'
		Me.Bitweise.BackColor = System.Drawing.SystemColors.Control
		Me.Bitweise.Cursor = System.Windows.Forms.Cursors.Default
		Me.Bitweise.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Bitweise.Location = New System.Drawing.Point(8, 16)
		Me.Bitweise.Name = "Bitweise"
		Me.Bitweise.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Bitweise.Size = New System.Drawing.Size(80, 17)
		Me.Bitweise.TabIndex = 9
		Me.Bitweise.TabStop = True
		Me.Bitweise.Text = "Bitweise"
		Me.Bitweise.UseVisualStyleBackColor = False
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 120)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(80, 17)
		Me.Label2.TabIndex = 15
		Me.Label2.Text = "Bitnummer"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 104)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(96, 17)
		Me.Label1.TabIndex = 14
		Me.Label1.Text = "Bitweiser Zugriff:"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.TypSingB)
		Me.Frame2.Controls.Add(Me.TypSingT)
		Me.Frame2.Controls.Add(Me.TypSingZ)
		Me.Frame2.Controls.Add(Me.TypSingM)
		Me.Frame2.Controls.Add(Me.TypSingA)
		Me.Frame2.Controls.Add(Me.TypSingE)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 16)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(129, 169)
		Me.Frame2.TabIndex = 1
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Typ"
		'
		'TypSingB
		'
		Me.TypSingB.BackColor = System.Drawing.SystemColors.Control
		Me.TypSingB.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypSingB.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TypSingB.Location = New System.Drawing.Point(8, 96)
		Me.TypSingB.Name = "TypSingB"
		Me.TypSingB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TypSingB.Size = New System.Drawing.Size(88, 17)
		Me.TypSingB.TabIndex = 8
		Me.TypSingB.TabStop = True
		Me.TypSingB.Text = "Datenbyte"
		Me.TypSingB.UseVisualStyleBackColor = False
		'
		'TypSingT
		'
		Me.TypSingT.BackColor = System.Drawing.SystemColors.Control
		Me.TypSingT.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypSingT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TypSingT.Location = New System.Drawing.Point(8, 80)
		Me.TypSingT.Name = "TypSingT"
		Me.TypSingT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TypSingT.Size = New System.Drawing.Size(72, 17)
		Me.TypSingT.TabIndex = 7
		Me.TypSingT.TabStop = True
		Me.TypSingT.Text = "Timer"
		Me.TypSingT.UseVisualStyleBackColor = False
		'
		'TypSingZ
		'
		Me.TypSingZ.BackColor = System.Drawing.SystemColors.Control
		Me.TypSingZ.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypSingZ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TypSingZ.Location = New System.Drawing.Point(8, 64)
		Me.TypSingZ.Name = "TypSingZ"
		Me.TypSingZ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TypSingZ.Size = New System.Drawing.Size(72, 17)
		Me.TypSingZ.TabIndex = 6
		Me.TypSingZ.TabStop = True
		Me.TypSingZ.Text = "Zähler"
		Me.TypSingZ.UseVisualStyleBackColor = False
		'
		'TypSingM
		'
		Me.TypSingM.BackColor = System.Drawing.SystemColors.Control
		Me.TypSingM.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypSingM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TypSingM.Location = New System.Drawing.Point(8, 48)
		Me.TypSingM.Name = "TypSingM"
		Me.TypSingM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TypSingM.Size = New System.Drawing.Size(64, 17)
		Me.TypSingM.TabIndex = 5
		Me.TypSingM.TabStop = True
		Me.TypSingM.Text = "Merker"
		Me.TypSingM.UseVisualStyleBackColor = False
		'
		'TypSingA
		'
		Me.TypSingA.BackColor = System.Drawing.SystemColors.Control
		Me.TypSingA.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypSingA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TypSingA.Location = New System.Drawing.Point(8, 32)
		Me.TypSingA.Name = "TypSingA"
		Me.TypSingA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TypSingA.Size = New System.Drawing.Size(80, 17)
		Me.TypSingA.TabIndex = 4
		Me.TypSingA.TabStop = True
		Me.TypSingA.Text = "Ausgang"
		Me.TypSingA.UseVisualStyleBackColor = False
		'
		'TypSingE
		'
		Me.TypSingE.BackColor = System.Drawing.SystemColors.Control
		Me.TypSingE.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypSingE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TypSingE.Location = New System.Drawing.Point(8, 16)
		Me.TypSingE.Name = "TypSingE"
		Me.TypSingE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TypSingE.Size = New System.Drawing.Size(65, 17)
		Me.TypSingE.TabIndex = 3
		Me.TypSingE.TabStop = True
		Me.TypSingE.Text = "Eingang"
		Me.TypSingE.UseVisualStyleBackColor = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(16, 256)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(192, 17)
		Me.Label5.TabIndex = 21
		Me.Label5.Text = "Gelesener / Zu Schreibender Wert"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(136, 208)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(80, 17)
		Me.Label4.TabIndex = 18
		Me.Label4.Text = "DB Nummer"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 208)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(64, 17)
		Me.Label3.TabIndex = 17
		Me.Label3.Text = "Nummer"
		'
		'SPSimPC_Bsp
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(801, 348)
		Me.Controls.Add(Me.Frame5)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "SPSimPC_Bsp"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Beispiel PLC416NT"
		Me.Frame5.ResumeLayout(False)
		Me.Frame5.PerformLayout()
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
End Namespace
