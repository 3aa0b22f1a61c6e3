''' <summary>
''' Load clears mBoolLoginData and shows mLastUser; in this form only Accept stores user and
''' password and sets the flag, so any other close leaves it False.
''' </summary>
Public Class FrmLogin

    Private Sub FrmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        mBoolLoginData = False
        TxbUser.Text = mLastUser

    End Sub

    Private Sub BtnAccept_Click(sender As Object, e As EventArgs) Handles BtnAccept.Click

        mStrUsername = TxbUser.Text
        mStrPassword = TxbPassword.Text
        mBoolLoginData = True
        Close()

    End Sub

End Class
