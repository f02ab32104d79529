Imports キャラ = stkpzle.Form1.キャラ

''' <summary>
''' Form3 against the ranking server stand-in that the test command starts at RankingURL.
''' </summary>
Public Class Form3Tests
    Implements IDisposable

    Private ReadOnly 設定 As String = Configuration.ConfigurationManager.AppSettings("RankingURL")

    Public Sub Dispose() Implements IDisposable.Dispose
        閉じる()
    End Sub

    ''' <summary>
    ''' Reads the server directly, optionally sending a query, and splits the answer on LF so it can
    ''' be compared with what Form3 lists.
    ''' </summary>
    Private Function 保持(Optional ByVal query As String = "") As String()
        Using w As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
            Return w.DownloadString(設定 & query).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    Private Function 一覧(ByVal r As Form3) As String()
        Return r.一覧.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub ランキングを開くとサーバーの一覧を表示する()
        ' Registering a random name guarantees the server has at least one entry; the answer is
        ' the list after it.
        Dim held = 保持("?name=" & Guid.NewGuid().ToString("N") & "&score=7&level=x")
        Dim f = 開始()
        f.ランキングToolStripMenuItem.PerformClick()
        Dim r = Global.stkpzle.My.MyProject.Forms.Form3
        Assert.Equal(held, 一覧(r))
        Assert.Equal("", r.状態.Text)
        ' No game has finished yet, so entry stays off.
        Assert.False(r.bINS.Enabled)
    End Sub

    ''' <summary>
    ''' Runs inside the separate domain, whose configuration points RankingURL at port 1. Results
    ''' return through domain data because the form lives in that domain.
    ''' </summary>
    Private Shared Sub 届かない所で開く()
        開始().ランキングToolStripMenuItem.PerformClick()
        Dim r = Global.stkpzle.My.MyProject.Forms.Form3
        AppDomain.CurrentDomain.SetData("一覧", r.一覧.Items.Count)
        AppDomain.CurrentDomain.SetData("状態", r.状態.Text)
        閉じる()
    End Sub

    <Fact>
    Public Sub サーバーに届かないと応答のメッセージを表示する()
        Dim config = IO.Path.GetTempFileName()
        IO.File.WriteAllText(config, "<configuration><appSettings><add key=""RankingURL"" value=""http://127.0.0.1:1/ranking"" /></appSettings></configuration>")
        Dim d = AppDomain.CreateDomain("届かない", Nothing, New AppDomainSetup With {
            .ApplicationBase = AppDomain.CurrentDomain.BaseDirectory, .ConfigurationFile = config})
        Try
            d.DoCallBack(AddressOf 届かない所で開く)
            Assert.Equal(0, d.GetData("一覧"))
            ' The expected message is whatever a fresh response reports for the same URL, so no
            ' wording is fixed here.
            Dim expected As New webget.response With {.URL = "http://127.0.0.1:1/ranking"}
            Assert.Equal(expected.MESSAGE, d.GetData("状態"))
        Finally
            AppDomain.Unload(d) : IO.File.Delete(config)
        End Try
    End Sub

    <Fact>
    Public Sub 終わったゲームを一度だけ登録し良い得点から並ぶ()
        Dim f = 開始()
        Dim names = {Guid.NewGuid().ToString("N"), Guid.NewGuid().ToString("N") & " & Jerry"}
        ' Two tiles give (2 x 1)^2 = 4 and (2 x 4)^2 = 64. The second name carries " & " to prove
        ' the query is encoded.
        For Each game In {(名前:=names(0), 種類:=キャラ.ゴミ箱, 得点:="4"), (名前:=names(1), 種類:=キャラ.出口, 得点:="64")}
            f.Button1.PerformClick()
            並べる(f, game.種類, 40, 41) : 押す(f, 40) : 押す(f, 40)
            時間経過(f, 600)
            Assert.Equal(game.得点, f.スコア.Text)
            f.ランキングToolStripMenuItem.PerformClick()
            Dim r = Global.stkpzle.My.MyProject.Forms.Form3
            Assert.True(r.bINS.Enabled)
            Dim count = 保持().Length
            ' A blank name must send nothing, so the server count is unchanged and a prompt is
            ' shown.
            r.名前.Text = " " : r.bINS.PerformClick()
            Assert.Equal(count, 保持().Length)
            Assert.NotEqual("", r.状態.Text)
            r.名前.Text = game.名前 : r.bINS.PerformClick()
            Assert.Equal(count + 1, 保持().Length)
            Assert.Contains(game.得点 & " " & game.名前 & " 四等兵", 一覧(r))
            f.ランキングToolStripMenuItem.PerformClick()
            ' Reopening keeps entry off, because the finished game was already registered.
            Assert.False(r.bINS.Enabled)
        Next
        Dim lines = 一覧(Global.stkpzle.My.MyProject.Forms.Form3).ToList()
        ' The higher score, 64, must be listed above 4.
        Assert.True(lines.FindIndex(Function(l) l.Contains(names(1))) < lines.FindIndex(Function(l) l.Contains(names(0))))
    End Sub
End Class
