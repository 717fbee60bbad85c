' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the VB6 compatibility library, not on this machine):
' only the control arrays, FixedLengthString and Support members that DORVALIN calls.
Imports System.ComponentModel

Namespace Microsoft.VisualBasic.Compatibility.VB6

	' A designer's control array: controls registered by index with SetIndex, read back with Item(index).
	Public Class BaseControlArray(Of T As Control)
		Inherits Component
		Implements ISupportInitialize

		Private ReadOnly items As New Dictionary(Of Short, T)

		Public Sub New()
		End Sub

		Public Sub New(ByVal container As IContainer)
			If container IsNot Nothing Then container.Add(Me)
		End Sub

		Public Sub SetIndex(ByVal ctl As T, ByVal index As Short)
			items(index) = ctl
		End Sub

		Default Public ReadOnly Property Item(ByVal index As Short) As T
			Get
				Return items(index)
			End Get
		End Property

		Public Sub BeginInit() Implements ISupportInitialize.BeginInit
		End Sub

		Public Sub EndInit() Implements ISupportInitialize.EndInit
		End Sub
	End Class

	Public Class LabelArray
		Inherits BaseControlArray(Of Label)
		Public Sub New(ByVal container As IContainer)
			MyBase.New(container)
		End Sub
	End Class

	Public Class ComboBoxArray
		Inherits BaseControlArray(Of ComboBox)
		Public Sub New(ByVal container As IContainer)
			MyBase.New(container)
		End Sub
	End Class

	Public Class GroupBoxArray
		Inherits BaseControlArray(Of GroupBox)
		Public Sub New(ByVal container As IContainer)
			MyBase.New(container)
		End Sub
	End Class

	Public Class RadioButtonArray
		Inherits BaseControlArray(Of RadioButton)
		Public Sub New(ByVal container As IContainer)
			MyBase.New(container)
		End Sub
	End Class

	' A string of fixed length: what is assigned is cut or padded with spaces to that length.
	Public Class FixedLengthString
		Private ReadOnly length As Integer
		Private text As String

		Public Sub New(ByVal MaxChars As Integer)
			length = MaxChars
			text = New String(ChrW(0), MaxChars)
		End Sub

		Public Property Value() As String
			Get
				Return text
			End Get
			Set(ByVal v As String)
				If v Is Nothing Then v = ""
				text = If(v.Length >= length, v.Substring(0, length), v.PadRight(length))
			End Set
		End Property
	End Class

	Public Module Support

		' VB6's Format: its date letters (mm month, nn minutes, hh 24-hour) become .NET's; a numeric
		' string is formatted as the number it holds.
		Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
			If TypeOf Expression Is Date Then
				Style = Style.Replace("mm", "MM").Replace("nn", "mm").Replace("hh", "HH")
			ElseIf TypeOf Expression Is String AndAlso IsNumeric(Expression) Then
				Expression = CDbl(Expression)
			End If
			Return Strings.Format(Expression, Style)
		End Function

		Public Function FontChangeName(ByVal CurrentFont As Font, ByVal Name As String) As Font
			Return New Font(Name, CurrentFont.Size, CurrentFont.Style, CurrentFont.Unit)
		End Function

		Public Function FontChangeBold(ByVal CurrentFont As Font, ByVal Bold As Boolean) As Font
			Dim style As FontStyle = If(Bold, CurrentFont.Style Or FontStyle.Bold, CurrentFont.Style And Not FontStyle.Bold)
			Return New Font(CurrentFont, style)
		End Function

		Public Function FontChangeSize(ByVal CurrentFont As Font, ByVal Size As Single) As Font
			Return New Font(CurrentFont.FontFamily, Size, CurrentFont.Style, CurrentFont.Unit)
		End Function

		' Shows the form; style 1 is modal, owned by ownerForm.
		Public Sub ShowForm(ByVal Form As Form, Optional ByVal Modal As Integer = 0, Optional ByVal OwnerForm As Form = Nothing)
			If Modal = 1 Then
				Form.ShowDialog(OwnerForm)
			Else
				Form.Show(OwnerForm)
			End If
		End Sub

		Public Function CopyArray(ByVal Source As Array) As Array
			If Source Is Nothing Then Return Nothing
			Return DirectCast(Source.Clone(), Array)
		End Function
	End Module

End Namespace
