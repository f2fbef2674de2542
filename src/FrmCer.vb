Public Class FrmCer
    ''' <summary>
    ''' Sends the code to the licence service at CerUrl; only an answer with status "200" unlocks.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If TxtCode.Text.Trim = "" Then MsgBox("请输入解锁码") : Exit Sub
        Try
            Dim Answer = AskJson(ConfigurationManager.AppSettings("CerUrl") & "?code=" & Uri.EscapeDataString(TxtCode.Text.Trim))
            If Answer("status") = "200" Then
                Certificated = 1 : FrmStart.SaveConfig() : Me.Close() : Exit Sub
            End If
        Catch
        End Try
        MsgBox("解锁码未通过验证")
    End Sub
End Class
