Imports キャラ = stkpzle.Form1.キャラ

Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Dropping the default forms after each test makes the next 開始 build a fresh board instead of
    ''' reusing this test's state.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        閉じる()
    End Sub

    ''' <summary>
    ''' The first press selects the group and the second press on the selection removes it and
    ''' scores.
    ''' </summary>
    Private Sub 消す(ByVal f As Form1, ByVal index As Integer)
        押す(f, index) : 押す(f, index)
    End Sub

    <Fact>
    Public Sub 開始すると16x12のコマと初期表示()
        Dim f = 開始()
        Assert.Equal("パズル", f.Text)
        ' 192 is the 16 x 12 default grid, and each Tag holds one of eight kinds.
        Assert.Equal(192, f.Controls.OfType(Of CheckBox)().Count())
        Assert.Equal({"0", "0", "四等兵"}, {f.スコア.Text, f.タイム.Text, f.レベル.Text})
        Assert.All(f.Controls.OfType(Of CheckBox)(), Sub(c) Assert.InRange(CInt(c.Tag), 0, 7))
    End Sub

    <Fact>
    Public Sub 左クリックでつながった同じ種類を選択し時計が動き出す()
        Dim f = 開始()
        並べる(f, キャラ.出口, 0, 1, 17)
        押す(f, 0)
        ' Index 1 sits right of 0 and 17 sits under 1 on the 16-wide grid, so all three join one
        ' group.
        Assert.Equal({0, 1, 17}, 選択(f))
        Assert.True(f.Timer1.Enabled)
        押す(f, 40)
        ' 40 is a checkerboard tile with no matching neighbour, so pressing it clears the
        ' selection without selecting anything.
        Assert.Empty(選択(f))
    End Sub

    <Fact>
    Public Sub 選択を左クリックすると得点し上のコマが落ちる()
        Dim f = 開始()
        並べる(f, キャラ.出口, 34, 35, 51)
        f(2).Tag = CInt(キャラ.ノート) : f(18).Tag = CInt(キャラ.唇) : f(3).Tag = CInt(キャラ.時計) : f(19).Tag = CInt(キャラ.鉛筆)
        f.スコア.Text = "200"
        消す(f, 34)
        ' The group is 出口 at 34, 35 and 51 (51 is under 35): 200 + (3 x 4)^2 = 344, which also
        ' lifts the rank from 四等兵 to 三等兵.
        Assert.Equal("344", f.スコア.Text)
        Assert.Equal("三等兵", f.レベル.Text)
        ' Columns fall by the number removed: 18 drops one row to 34 and 2 drops to 18, while
        ' column 3 lost two tiles, so 19 drops to 51 and 3 drops to 35.
        Assert.Equal({CInt(キャラ.ノート), キャラ.唇, キャラ.鉛筆, キャラ.時計}, {f(18).Tag, f(34).Tag, f(51).Tag, f(35).Tag}.Select(Function(t) CInt(t)))
        Assert.Empty(選択(f))
    End Sub

    <Fact>
    Public Sub 選択を右クリックすると取り消す()
        Dim f = 開始()
        並べる(f, キャラ.出口, 0, 1)
        押す(f, 0, MouseButtons.Right)
        Assert.Empty(選択(f))
        押す(f, 0) : 押す(f, 1, MouseButtons.Right)
        Assert.Empty(選択(f))
        Assert.Equal("0", f.スコア.Text)
        Assert.Equal(キャラ.出口, CType(f(0).Tag, キャラ))
    End Sub

    <Fact>
    Public Sub 時間は600から減り0でゲームオーバー()
        Dim f = 開始()
        押す(f, 40)
        時間経過(f, 300)
        ' Colour boundaries: 300 is still black, 299 turns green, and under 100 it is red with
        ' three zero-padded digits.
        Assert.Equal(("300", Color.Black), (f.タイム.Text, f.タイム.ForeColor))
        時間経過(f, 1)
        Assert.Equal(("299", Color.Green), (f.タイム.Text, f.タイム.ForeColor))
        時間経過(f, 200)
        Assert.Equal(("099", Color.Red), (f.タイム.Text, f.タイム.ForeColor))
        時間経過(f, 99)
        ' The ticks total 300 + 1 + 200 + 99 = 600, which uses up the whole starting time.
        Assert.Equal("ゲームオーバー", f.タイム.Text)
        Assert.False(f.Timer1.Enabled)
        Assert.All(f.Controls.OfType(Of CheckBox)(), Sub(c) Assert.False(c.Enabled))
        ' A game over on default options is open to ranking entry.
        Assert.True(f.b登録)
    End Sub

    <Fact>
    Public Sub リセットで新しいコマと得点0時計停止()
        Dim f = 開始()
        For Each reset As Action In {Sub() f.Button1.PerformClick(), Sub() f.リセットToolStripMenuItem.PerformClick()}
            並べる(f, キャラ.ゴミ箱, 0)
            消す(f, 0)
            ' A single ゴミ箱 scores (1 x 1)^2 = 1, and after the first reset it is 1 again, not 2.
            Assert.Equal("1", f.スコア.Text)
            並べる(f, キャラ.ゴミ箱)
            reset()
            Assert.Equal({"0", "0"}, {f.スコア.Text, f.タイム.Text})
            Assert.False(f.Timer1.Enabled)
            ' The board after a reset must differ somewhere from the checkerboard 並べる left,
            ' proving new tiles were dealt.
            Assert.Contains(Enumerable.Range(0, 192), Function(i) CInt(f(i).Tag) <> (i \ 16 + i Mod 16) Mod 2)
        Next
    End Sub

    <Fact>
    Public Sub 閉じるで終わる()
        Dim f = 開始()
        f.閉じるToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub オプションはそれぞれ新しいゲームを始める()
        Dim f = 開始()
        f.スコア.Text = "50"
        f.X10ToolStripMenuItem.PerformClick()
        Assert.Equal(60, f.Controls.OfType(Of CheckBox)().Count())
        ' On the 10-wide grid index 10 starts the second row, so it sits at the left edge.
        Assert.Equal((126, False), (f(10).Left, f.X16ToolStripMenuItem.Checked))
        Assert.Equal("0", f.スコア.Text)

        f.スコア.Text = "50"
        f.ハートToolStripMenuItem.PerformClick()
        Assert.False(f.ハートToolStripMenuItem.Checked)
        Assert.DoesNotContain(f.Controls.OfType(Of CheckBox)(), Function(c) CInt(c.Tag) = キャラ.ハート)
        Assert.Equal("0", f.スコア.Text)

        f.スコア.Text = "50"
        f.P8ToolStripMenuItem.PerformClick()
        Assert.Equal((False, True), (f.P4ToolStripMenuItem.Checked, f.P8ToolStripMenuItem.Checked))
        Assert.Equal("0", f.スコア.Text)
    End Sub

    <Fact>
    Public Sub 既定のオプションでないとゲームオーバーでも登録できない()
        Dim f = 開始()
        For Each item In {f.唇ToolStripMenuItem, f.P6ToolStripMenuItem}
            item.PerformClick()
            押す(f, 40) : 時間経過(f, 600)
            Assert.Equal("ゲームオーバー", f.タイム.Text)
            Assert.False(f.b登録)
            ' Clicking toggles the check, so clearing it first makes this click turn 唇 back on for
            ' the next option.
            f.唇ToolStripMenuItem.Checked = False : f.唇ToolStripMenuItem.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub 消せるグループの大きさは種類で決まる()
        Dim f = 開始()
        並べる(f, キャラ.ゴミ箱, 40) : 押す(f, 40)
        Assert.Equal({40}, 選択(f))
        並べる(f, キャラ.ノート, 40, 41) : 押す(f, 40)
        Assert.Empty(選択(f))
        並べる(f, キャラ.ノート, 40, 41, 42) : 押す(f, 40)
        Assert.Equal({40, 41, 42}, 選択(f))
        並べる(f, キャラ.時計, 40, 41, 42) : 押す(f, 40)
        Assert.Empty(選択(f))
        並べる(f, キャラ.時計, 40, 41, 42, 43) : 押す(f, 40)
        Assert.Equal({40, 41, 42, 43}, 選択(f))
        並べる(f, キャラ.鉛筆, 40, 41) : f(42).Tag = CInt(キャラ.ノート) : f(58).Tag = CInt(キャラ.ノート) : f(60).Tag = CInt(キャラ.ノート)
        押す(f, 40)
        ' The pencil pulls in note 42 beside it and note 58 joined to 42; note 60 touches neither
        ' and stays out.
        Assert.Equal({40, 41, 42, 58}, 選択(f))
        並べる(f, キャラ.出口, 15, 16) : 押す(f, 15)
        ' 15 ends row 0 and 16 starts row 1, so consecutive indices across a row edge are not
        ' neighbours.
        Assert.Empty(選択(f))
    End Sub

    <Fact>
    Public Sub 得点の倍率と時計の時間()
        Dim f = 開始()
        Dim 得点 = Function(kind As キャラ, indices As Integer())
                     並べる(f, kind, indices) : 消す(f, indices(0))
                     Return f.スコア.Text
                 End Function
        Assert.Equal("1", 得点(キャラ.ゴミ箱, {40}))
        ' Cumulative: 1 + (2 x 3)^2 = 37, then + (3 x 5)^2 = 262, then + (2 x 4)^2 = 326.
        Assert.Equal("37", 得点(キャラ.鉛筆, {40, 41}))
        Assert.Equal("262", 得点(キャラ.ノート, {40, 41, 42}))
        Assert.Equal("326", 得点(キャラ.出口, {40, 41}))
        Assert.Equal("326", 得点(キャラ.時計, {40, 41, 42, 43}))
        ' Clocks add no score; the time is 600 + 4 x 80 = 920, because no tick has run.
        Assert.Equal("920", f.タイム.Text)
    End Sub
End Class
