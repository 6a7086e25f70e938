''' <summary>
''' Job 1, start, and job 15, end.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Main blocks until the program ends, so a one-shot timer checks the main screen from inside
    ''' the loop and clicks End. rows stays −1 if the screen never showed.
    ''' </summary>
    <Fact>
    Public Sub Main_OpensTheMainScreenWithTheStock_AndTheEndButtonEndsTheProgram()
        OnScreens(
            Sub()
                WriteData({"A01,りんご,5,個"}, {"A01,りんご,3,個,5"})
                Dim rows As Integer = -1
                Dim timer As New Timer With {.Interval = 200}
                AddHandler timer.Tick,
                    Sub()
                        timer.Stop()
                        If Screens.MainForm.Visible Then rows = Screens.MainForm.dgvStock.RowCount
                        Screens.MainForm.btnEnd.PerformClick()
                    End Sub
                timer.Start()
                AppLibrary.Main()
                Assert.Equal(1, rows)
                Assert.False(Screens.MainForm.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Main_RefusesASecondRunningCopy()
        ' Mono names another Mono process mono-sgen, so a native process under this test runner's
        ' name stands for the copy that is already running.
        Dim name As String = Process.GetCurrentProcess.ProcessName
        Dim copy As String = Path.Combine(SaveFolder, name)
        Directory.CreateDirectory(SaveFolder)
        ' A copy of sleep under this process's name runs for 60 seconds so Main finds a second
        ' copy. Finally kills it even when the assertion fails.
        File.Copy("/bin/sleep", copy, True)
        Using running As Process = Process.Start(copy, "60")
            Try
                OnScreens(
                    Sub()
                        WriteData({})
                        Assert.Equal({"多重起動はできません。"}, Answering(Sub() AppLibrary.Main()))
                    End Sub)
            Finally
                running.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Both the history and unit files are missing, yet only history is named: the check stops at
    ''' the first missing file and returns False.
    ''' </summary>
    <Fact>
    Public Sub GetStockItemInOutUnit_NamesTheFirstMissingFile()
        OnScreens(
            Sub()
                WriteData({"A01,りんご,5,個"})
                File.Delete(DataPath(SystemInfo.InOutFilePath))
                File.Delete(DataPath(SystemInfo.UnitFilePath))
                Dim result As Boolean = True
                Dim texts = Answering(Sub() result = AppLibrary.GetStockItemInOutUnit())
                Assert.False(result)
                Assert.Equal({"在子_InOutが存在しません。"}, texts)
            End Sub)
    End Sub

    ''' <summary>
    ''' Without the settings file Main shows two messages, the second being the read failure, and
    ''' goes no further.
    ''' </summary>
    <Fact>
    Public Sub Main_StopsWhenTheSettingsCannotBeRead()
        OnScreens(
            Sub()
                WriteData({})
                File.Delete(DataPath(SystemInfo.XmlFilePath))
                Dim texts = Answering(Sub() AppLibrary.Main())
                Assert.Equal(2, texts.Count)
                Assert.Equal("設定ファイルの読込に失敗しました。", texts(1))
                ' An unclosed XML element fails the same way, with two messages.
                File.WriteAllText(DataPath(SystemInfo.XmlFilePath), "<ValueXml>")
                Assert.Equal(2, Answering(Sub() AppLibrary.Main()).Count)
                ' Opening with FileShare.None succeeds only if Main left no handle open on the
                ' settings file.
                File.Open(DataPath(SystemInfo.XmlFilePath), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
            End Sub)
    End Sub

End Class
