''' <summary>
''' Posts a form-encoded password grant, with user name and password escaped, and turns the answer
''' into a TokenResponse whose Status is the numeric code as text. A WebException that carries a
''' response is read like any answer, so a 400 reaches the error branch. Only Status "200", not
''' other 2xx codes, is read as token data, and it overwrites the shared clTokenData. Any other
''' status takes error_description from the body, which must then parse as JSON, and assigns no
''' Token, Refresh_Token or Expire.
''' </summary>
Module WebApi

    ' Asks the API for a token with the password grant. An error answer comes back with its status;
    ' only a missing answer (server down) throws.
    Public Function GetNewToken(url As String, username As String, password As String) As TokenResponse

        Dim request As HttpWebRequest = WebRequest.Create(url)
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        Dim body As Byte() = Encoding.UTF8.GetBytes("grant_type=password&username=" + Uri.EscapeDataString(username) +
                                                    "&password=" + Uri.EscapeDataString(password))
        Using stream As Stream = request.GetRequestStream()
            stream.Write(body, 0, body.Length)
        End Using

        Dim answer As HttpWebResponse
        Try
            answer = request.GetResponse()
        Catch ex As WebException When ex.Response IsNot Nothing
            answer = ex.Response
        End Try

        Dim result As New TokenResponse With {.Status = CInt(answer.StatusCode).ToString()}
        Using reader As New StreamReader(answer.GetResponseStream())
            result.JSONResponse = reader.ReadToEnd()
        End Using

        If result.Status = "200" Then
            clTokenData = JsonConvert.DeserializeObject(Of TokenData)(result.JSONResponse)
            result.Token = clTokenData.access_token
            result.Refresh_Token = clTokenData.refresh_token
            result.Expire = clTokenData.expires
        Else
            result.Message = JObject.Parse(result.JSONResponse).Value(Of String)("error_description")
        End If
        Return result

    End Function

End Module
