''' <summary>
''' Checks Form2's two modes through the game's menu. 目次 opens the help text. バージョン then switches
''' the same open default instance to the name and version. After Form2 is closed, 目次 opens a fresh
''' one that is visible again. The expected version comes from Form1's assembly, so it follows
''' whatever version the build stamps.
''' </summary>
Public Class Form2Tests
    Implements IDisposable

    Private ReadOnly 版 As String = GetType(Form1).Assembly.GetName().Version.ToString()

    Public Sub Dispose() Implements IDisposable.Dispose
        閉じる()
    End Sub

    <Fact>
    Public Sub 目次で遊び方を表示し開いたままバージョンに切り替わる()
        Dim f = 開始()
        f.目次ToolStripMenuItem.PerformClick()
        Dim h = Global.stkpzle.My.MyProject.Forms.Form2
        Assert.True(h.Visible)
        Assert.Contains("ゴミ箱", h.説明.Text)
        f.バージョンToolStripMenuItem.PerformClick()
        Assert.Same(h, Global.stkpzle.My.MyProject.Forms.Form2)
        Assert.Contains(版, h.説明.Text)
    End Sub

    <Fact>
    Public Sub バージョンで名前と版を表示し閉じても開き直せる()
        Dim f = 開始()
        f.バージョンToolStripMenuItem.PerformClick()
        ' The whole text is compared, so the title line, the line break and the "バージョン " prefix
        ' must all match.
        Assert.Equal("stkpzle" & vbCrLf & "バージョン " & 版, Global.stkpzle.My.MyProject.Forms.Form2.説明.Text)
        Global.stkpzle.My.MyProject.Forms.Form2.Close()
        f.目次ToolStripMenuItem.PerformClick()
        Assert.True(Global.stkpzle.My.MyProject.Forms.Form2.Visible)
        Assert.Contains("ゴミ箱", Global.stkpzle.My.MyProject.Forms.Form2.説明.Text)
    End Sub
End Class
