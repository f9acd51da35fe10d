' Stand-in for the maker's shared dialogs and helpers (cls共通): the password dialog, and the date
' helper class, of which the program calls no member.
Namespace cls共通

    ''' <summary>Modal: one masked box; Enter sets mintPassWord (0 when empty) and closes.</summary>
    Public Class mFrmPassWord
        Inherits Form

        Public mintPassWord As Integer

        Private ReadOnly mtxtPassWord As New TextBox With {.UseSystemPasswordChar = True, .Left = 20, .Top = 40, .Width = 200}

        Public Sub New()
            Text = "パスワード"
            ClientSize = New Size(240, 90)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            Controls.Add(New Label With {.Text = "パスワードを入力してください", .Left = 20, .Top = 12, .Width = 200})
            Controls.Add(mtxtPassWord)
            AddHandler mtxtPassWord.KeyDown, AddressOf mtxtPassWord_KeyDown
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then Exit Sub
            mtxtPassWord.Text = ""
            mtxtPassWord.Focus()
        End Sub

        Private Sub mtxtPassWord_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode <> Keys.Enter Then Exit Sub
            e.SuppressKeyPress = True
            mintPassWord = CInt(Val(mtxtPassWord.Text))
            Close()
        End Sub
    End Class

    Public Class mCls日付管理
    End Class

End Namespace
