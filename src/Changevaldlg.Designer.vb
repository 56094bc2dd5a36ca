Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Namespace SPSimPC_Bsp
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Changevaldlg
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
	Public WithEvents Cancel As System.Windows.Forms.Button
	Public WithEvents OK As System.Windows.Forms.Button
	Public WithEvents Index As System.Windows.Forms.TextBox
	Public WithEvents NewVal As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckHexwert As System.Windows.Forms.CheckBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Index = New System.Windows.Forms.TextBox()
        Me.NewVal = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckHexwert = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.BackColor = System.Drawing.SystemColors.Control
        Me.Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancel.Location = New System.Drawing.Point(112, 64)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancel.Size = New System.Drawing.Size(73, 25)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'OK
        '
        Me.OK.BackColor = System.Drawing.SystemColors.Control
        Me.OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OK.Location = New System.Drawing.Point(8, 64)
        Me.OK.Name = "OK"
        Me.OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OK.Size = New System.Drawing.Size(73, 25)
        Me.OK.TabIndex = 4
        Me.OK.Text = "Ok"
        Me.OK.UseVisualStyleBackColor = False
        '
        'Index
        '
        Me.Index.AcceptsReturn = True
        Me.Index.BackColor = System.Drawing.SystemColors.Window
        Me.Index.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Index.Enabled = False
        Me.Index.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Index.Location = New System.Drawing.Point(91, 24)
        Me.Index.MaxLength = 0
        Me.Index.Name = "Index"
        Me.Index.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Index.Size = New System.Drawing.Size(73, 25)
        Me.Index.TabIndex = 3
        Me.Index.Text = "0"
        '
        'NewVal
        '
        Me.NewVal.AcceptsReturn = True
        Me.NewVal.BackColor = System.Drawing.SystemColors.Window
        Me.NewVal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NewVal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NewVal.Location = New System.Drawing.Point(8, 24)
        Me.NewVal.MaxLength = 0
        Me.NewVal.Name = "NewVal"
        Me.NewVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NewVal.Size = New System.Drawing.Size(73, 25)
        Me.NewVal.TabIndex = 1
        Me.NewVal.Text = "0"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(99, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(33, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Index"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Neuer Wert"
        '
        'CheckHexwert
        '
        Me.CheckHexwert.AutoSize = True
        Me.CheckHexwert.Enabled = False
        Me.CheckHexwert.Location = New System.Drawing.Point(170, 32)
        Me.CheckHexwert.Name = "CheckHexwert"
        Me.CheckHexwert.Size = New System.Drawing.Size(45, 17)
        Me.CheckHexwert.TabIndex = 6
        Me.CheckHexwert.Text = "Hex"
        Me.CheckHexwert.UseVisualStyleBackColor = True
        '
        'Changevaldlg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(216, 99)
        Me.Controls.Add(Me.CheckHexwert)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Index)
        Me.Controls.Add(Me.NewVal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Changevaldlg"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Werte Ändern"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
End Namespace
