' Stand-in for the maker's ActControl.MyTextBox, which can't be had here: a TextBox that can
' refuse spaces, takes FocusColor while focused and sets its casing through eCharacterCasing.
Imports System.Drawing
Imports System.Windows.Forms

Namespace ActControl
    Public Class MyTextBox
        Inherits TextBox

        Public Enum eCharacterCasing
            Normal
            Upper
            Lower
        End Enum

        Private back_color As Color

        Public Property AllowSpace As Boolean = True
        Public Property FocusColor As Color = Color.Empty

        Public Shadows Property CharacterCasing As eCharacterCasing
            Get
                Return CType(MyBase.CharacterCasing, eCharacterCasing)
            End Get
            Set(ByVal value As eCharacterCasing)
                MyBase.CharacterCasing = CType(value, Windows.Forms.CharacterCasing)
            End Set
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not AllowSpace AndAlso e.KeyChar = " "c Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            back_color = BackColor
            If Not FocusColor.IsEmpty Then BackColor = FocusColor
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            If Not FocusColor.IsEmpty Then BackColor = back_color
            MyBase.OnLostFocus(e)
        End Sub
    End Class
End Namespace
