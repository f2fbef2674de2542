' The program keeps its state in one module, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts as a new user with nothing saved and no window open, the stand-in from stubs/
''' serving parcel SF1 of shunfeng at the program's QueryUrl.
''' </summary>
Public MustInherit Class Harness
    Implements IDisposable

    Protected Shared ReadOnly DataFile As String = IO.Path.GetTempFileName()
    Protected Shared ReadOnly AppData As String = FileIO.SpecialDirectories.CurrentUserApplicationData
    Protected Shared ReadOnly Help As String = "添加快递单号后，快递最新信息将在这里显示"
    Private Shared Listener As Net.HttpListener

    Protected Sub New()
        If Listener Is Nothing Then Listener = TrackStub.TrackStub.Start("http://127.0.0.1:8750/", DataFile)
        IO.File.WriteAllText(DataFile, "shunfeng" & vbTab & "SF1" & vbTab & "2026-12-13 08:00:00" & vbTab & "深圳 已揽收" & vbLf &
                                       "shunfeng" & vbTab & "SF1" & vbTab & "2026-12-14 09:30:00" & vbTab & "北京 已到达" & vbLf)
        Try : DeleteSetting("ChaKuaiDi") : Catch : End Try
        Certificated = 0 : AutoStart = 0 : UseSound = 0 : CheckIntv = 3 : CheckTime = 7200 : LastCheck = "" : AllInfo = ""
        For ID As Byte = 1 To 5
            For Each Name In {"Com", "ComT", "No", "Remark", "StartTime", "Lastest", "Info"}
                SetSlot(Name, ID, "")
            Next
            IO.File.Delete(AppData & "/ID" & ID & ".txt")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In New ArrayList(Application.OpenForms)
            F.Dispose()
        Next
    End Sub

    Friend Shared ReadOnly Property Forms As Global.ChaKuaiDi.My.MyProject.MyForms
        Get
            Return Global.ChaKuaiDi.My.MyProject.Forms
        End Get
    End Property

    Protected Shared Sub AddEvent(ByVal Time As String, ByVal Context As String)
        IO.File.AppendAllText(DataFile, "shunfeng" & vbTab & "SF1" & vbTab & Time & vbTab & Context & vbLf)
    End Sub

    ''' <summary>
    ''' Shows the main window and adds SF1 through its 添加 button.
    ''' </summary>
    Protected Shared Sub AddSF1()
        Forms.FrmMain.Show()
        Forms.FrmMain.TxtNo.Text = "SF1" : Forms.FrmMain.TxtRemark.Text = "书"
        Forms.FrmMain.BtnAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs Action, answering each MsgBox it raises with Result; returns the messages shown.
    ''' </summary>
    Protected Shared Function Answer(ByVal Result As DialogResult, ByVal Action As Action) As List(Of String)
        Dim Seen As New List(Of String)
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               For Each F As Form In New ArrayList(Application.OpenForms)
                                   If F.GetType.Name = "MessageBoxForm" AndAlso F.DialogResult = DialogResult.None Then
                                       Seen.Add(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F))
                                       F.DialogResult = Result
                                   End If
                               Next
                           End Sub
        T.Start()
        Action()
        T.Dispose()
        Return Seen
    End Function
End Class
