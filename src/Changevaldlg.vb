Option Strict Off
Option Explicit On

Namespace SPSimPC_Bsp
Friend Class Changevaldlg
	Inherits System.Windows.Forms.Form
	Private NewValue As String
	Private OldValue As String
	
	''' <summary>
	''' Cancel restores the value passed in, so Value reads unchanged. Setting DialogResult ends the
	''' modal dialog but keeps the form alive, so Value can still be read afterwards.
	''' </summary>
	Private Sub Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel.Click
        NewValue = OldValue
        Me.DialogResult = DialogResult.Cancel
	End Sub
	
	Private Sub OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK.Click
        NewValue = NewVal.text
        Me.DialogResult = DialogResult.OK
	End Sub
	
	Public Property Value As String
		Get
            Value = NewValue
		End Get
		Set(ByVal Value As String)
            OldValue = Value
            Newval.Text = Value
		End Set
	End Property

	Public WriteOnly Property HexWert As Boolean
		Set(ByVal Value As Boolean)
			CheckHexwert.checked = Value
		End Set
	End Property

	Public WriteOnly Property Idx() As Integer
		Set(ByVal Value As Integer)
			' Str puts a leading space before non-negative numbers, so 5 shows as " 5".
			Index.Text = Str(Value)
		End Set
    End Property
End Class
End Namespace
