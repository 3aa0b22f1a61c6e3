''' <summary>
''' Gates the main form behind a token login of up to three attempts. Each attempt shows FrmLogin
''' modally, then reads mBoolLoginData, mStrUsername and mStrPassword from Vars and requests a token
''' from mApiUrl plus "/token". A "200" status stores the token fields in Vars and lets the form
''' open. Cancelling, a third failure or any exception ends the process with End.
''' </summary>
Public Class FrmMain

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A False result ends the whole application, so the form appears only after a successful
        ' login.
        If UserLogin() = False Then : End : End If

    End Sub

    Public Function UserLogin() As Boolean

        Try

            If strLastUser = Nothing Then strLastUser = ""
            mLastUser = strLastUser

            ' i runs 0, 1, 2, and a failed token request when i is 2 ends the process.
            For i = 0 To 2

                Dim showFrmLogin As New FrmLogin
                showFrmLogin.ShowDialog()
                showFrmLogin.Dispose()

                ' False ends the process at once, without trying again.
                If mBoolLoginData = False Then : End
                Else

                    Dim getToken As TokenResponse = WebApi.GetNewToken(mApiUrl + "/token", mStrUsername, mStrPassword)

                    ' Only the exact string "200" counts as success, and any other status moves on
                    ' to the next attempt.
                    If getToken.Status = "200" Then

                        mStrToken = getToken.Token
                        mStrTokenExpire = getToken.Expire
                        mStrRefresh_Token = getToken.Refresh_Token
                        mStrTokenJSONResponse = getToken.JSONResponse
                        Return True

                    End If

                    If i = 2 Then : End

                    End If

                End If

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Usuarios", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try

    End Function

End Class

Public Class TokenResponse

    Public Property Status As String
    Public Property Message As String
    Public Property Token As String
    Public Property Refresh_Token As String
    Public Property Expire As String
    Public Property JSONResponse As String

End Class

Public Class TokenData

    Public Property access_token As String
    Public Property refresh_token As String
    Public Property token_type As String
    Public Property expires_in As Integer
    Public Property username As String
    Public Property issued As String
    Public Property expires As String

End Class

#Region "Main Module"
Module Vars

    ''' <summary>
    ''' Main replaces this default with args(0) when an argument is given.
    ''' </summary>
    Public mApiUrl As String = "https://api.example:11200/api"
    Public mStrUsername As String
    Public mStrPassword As String
    Public mLastUser As String
    Public mBoolLoginData As Boolean
    Public strLastUser As String

    Public mStrToken As String
    Public mStrRefresh_Token As String
    Public mStrTokenExpire As String
    Public mStrTokenJSONResponse As String
    Public clTokenData As New TokenData

    Public Sub Main(args As String())
        If args.Length > 0 Then mApiUrl = args(0)
        Application.Run(New FrmMain)
    End Sub

End Module
#End Region
