''' <summary>
''' 数字だけを受け付けるテキストボックス。空のとき Value は Nothing。
''' </summary>
Public Class NumberBox
    Inherits TextBox

    Public Property Value As Integer?
        Get
            ' Empty text maps to Nothing, the same value the setter turns back into empty text.
            If Text = String.Empty Then Return Nothing
            Return CInt(Text)
        End Get
        Set(value As Integer?)
            Text = value.ToString
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        ' Control characters such as backspace pass through so editing still works; any other
        ' non-digit is marked handled, so the box does not insert it.
        If (e.KeyChar < "0"c OrElse e.KeyChar > "9"c) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        MyBase.OnKeyPress(e)
    End Sub
End Class
