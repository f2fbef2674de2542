''' <summary>
''' Settings dialog that loads the shared AutoStart, UseSound and CheckIntv values into its
''' controls, and locks the settings group with a two-hour interval when Certificated is 0. On save
''' it writes the controls back to those values, sets CheckTime in seconds, calls
''' FrmStart.SaveConfig and disposes itself.
''' </summary>
Public Class FrmSet
    Private Sub FrmSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        If AutoStart = 1 Then CheckAuto.Checked = True
        If UseSound = 1 Then CheckSound.Checked = True

        ' Maps the CheckIntv index to combo text; any out-of-range index shows two hours.
        Select Case CheckIntv
            Case 0
                CbTime.Text = "15 分钟"
            Case 1
                CbTime.Text = "30 分钟"
            Case 2
                CbTime.Text = "1  小时"
            Case 3
                CbTime.Text = "2  小时"
            Case Else
                CbTime.Text = "2  小时"
        End Select
        ' Runs after the Select, so for uncertified users it overrides the shown interval and
        ' resets CheckTime to 7200 and CheckIntv to 3.
        If Certificated = 0 Then
            GBSet.Enabled = False
            CbTime.Text = "2  小时"
            CheckTime = 7200
            CheckIntv = 3
            MsgBox("作为新用户, 软件设置受到限制, 请先免费解锁全部功能")
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If CheckAuto.Checked = True Then
            AutoStart = 1
            SetAutoRun(True)
        Else
            AutoStart = 0
            SetAutoRun(False)
        End If
        If CheckSound.Checked = True Then
            UseSound = 1
        Else
            UseSound = 0
        End If
        ' Matches the exact combo strings, including the double space in the hour entries;
        ' unmatched text falls back to index 3 and 7200 seconds.
        Select Case CbTime.Text
            Case "15 分钟"
                CheckIntv = 0
                CheckTime = 900
            Case "30 分钟"
                CheckIntv = 1
                CheckTime = 1800
            Case "1  小时"
                CheckIntv = 2
                CheckTime = 3600
            Case "2  小时"
                CheckIntv = 3
                CheckTime = 7200
            Case Else
                CheckIntv = 3
                CheckTime = 7200
        End Select
        FrmStart.SaveConfig()
        Dispose()
    End Sub
End Class
