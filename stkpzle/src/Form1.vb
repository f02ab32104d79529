Imports System.IO
Public Class Form1
    ''' <summary>
    ''' Grid capacity in tiles (17 wide, 13 high) and the tile side in pixels. subコマ作成 centres
    ''' smaller grids inside this area.
    ''' </summary>
    Private Const i横M As Integer = 17
    Private Const i縦M As Integer = 13
    Private Const i駒M As Integer = 36
    Private STRM_CLICK As Stream
    Private STRM_DEL As Stream
    Private SND_CLICK As Media.SoundPlayer
    Private SND_DEL As Media.SoundPlayer
    ''' <summary>
    ''' Rank names are paired by position with the thresholds in i得点. A score at or above the last
    ''' threshold falls through to the separate top rank in sub階級.
    ''' </summary>
    Private s階級() As String = {"四等兵", "三等兵", "二等兵", "一等兵", "上等兵", "兵長",
    "伍長", "軍曹", "曹長", "准尉", "少尉", "中尉", "大尉", "少佐", "中佐", "大佐",
    "少将", "中将", "大将"}
    Private i得点() As Integer = {300, 500, 600, 800, 1000, 2000, 3000, 4000, 5000, 7000,
    8000, 10000, 200000, 300000, 500000, 1000000, 2000000, 3000000, 5000000}
    Public Enum キャラ
        虫眼鏡 = 0
        ハート = 1
        ゴミ箱 = 2
        ノート = 3
        出口 = 4
        鉛筆 = 5
        唇 = 6
        時計 = 7
    End Enum
    ''' <summary>
    ''' One flag per キャラ value saying whether that kind may be dealt. Only six kinds have menu
    ''' toggles, so ゴミ箱 and 時計 stay enabled.
    ''' </summary>
    Private bキャラ(7) As Boolean
    Private i確率 As Integer
    Private RND As Random
    Private aKOMA As ArrayList
    ''' <summary>
    ''' Indices of the current selection. Selection is also marked by a blue BackColor, which fnc選択済
    ''' reads, so sub選択 and sub解除 keep the two in step.
    ''' </summary>
    Private aDEL As ArrayList   'BACKCOLOR=BLUE
    Private cCUR As Cursor
    ''' <summary>
    ''' Set while tiles fall and after game over. While it is True, subMouse_Down ignores clicks.
    ''' </summary>
    Private b停止 As Boolean
    Private i残り, i最大 As Integer
    Private i選択, i横, i縦 As Integer
    Public b登録 As Boolean
    ''' <summary>
    ''' Default property, so Me(Index) yields tile Index. Tiles are numbered row by row, with index
    ''' = row * i横 + column.
    ''' </summary>
    Default Public ReadOnly Property コマ(ByVal Index As Integer) As CheckBox
        Get
            コマ = aKOMA.Item(Index)
        End Get
    End Property
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        STRM_DEL = My.Resources.del
        SND_DEL = New Media.SoundPlayer(STRM_DEL)
        STRM_CLICK = My.Resources.click
        SND_CLICK = New Media.SoundPlayer(STRM_CLICK)
        cCUR = New Cursor(My.Resources.yubi.Handle)
        RND = New Random(System.Environment.TickCount)
        i確率 = 73 '4%
        For i = 0 To 7
            bキャラ(i) = True
        Next
        subコマ作成(16, 12)
        sub初期化()
    End Sub
    Private Sub subコマ作成(ByVal iX As Integer, ByVal iY As Integer)
        i横 = iX : i縦 = iY : i最大 = i横 * i縦 - 1
        aKOMA = New ArrayList() : aDEL = New ArrayList()
        Dim cCHK As New CheckBox
        Dim i上部, i左端, i番号 As Integer
        ' Centres the grid. With 16×12 tiles both offsets are (17−16)*36/2 = 18 px. With 10×6 they
        ' are (17−10)*36/2 = 126 px and (13−6)*36/2 = 126 px.
        i上部 = MenuStrip1.Height + (i縦M - i縦) * i駒M / 2
        i左端 = (i横M - i横) * i駒M / 2
        ' Walk backwards because disposing a tile removes it and shifts the later controls down.
        For j As Integer = Me.Controls.Count - 1 To 0 Step -1
            If TypeName(Me.Controls(j)) = TypeName(cCHK) Then Me.Controls(j).Dispose()
        Next
        ' i番号 counts tiles in the current row and wraps to the next row on reaching i横. This keeps
        ' aKOMA order matching the index arithmetic used elsewhere.
        For w As Integer = 0 To i最大
            i番号 += 1
            cCHK = New CheckBox
            cCHK.Appearance = Appearance.Button
            cCHK.BackColor = Me.BackColor
            cCHK.Width = i駒M : cCHK.Height = i駒M
            cCHK.Top = i上部 : cCHK.Left = i左端
            i左端 = cCHK.Left + cCHK.Width
            If i番号 = i横 Then
                i番号 = 0 : i上部 += cCHK.Height
                i左端 = (i横M - i横) * i駒M / 2
            End If
            cCHK.Name = "CHK_" & w
            cCHK.Cursor = cCUR
            cCHK.FlatStyle = FlatStyle.Standard
            cCHK.ForeColor = Me.BackColor
            aKOMA.Add(cCHK)
            Me.Controls.Add(cCHK)
            ' The non-empty name and later the Tag are what subMouse_Down checks before acting.
            AddHandler cCHK.MouseDown, New MouseEventHandler(AddressOf subMouse_Down)
        Next
    End Sub
    Private Sub subコマ初期化(ByVal cCHK As CheckBox)
        cCHK.Visible = True
        Dim iRND As Integer
        ' Next(i確率) yields 0 to i確率−1, and dividing by 10 gives a kind. Values 0–69 give kinds 0–6
        ' with 10 chances each, and everything from 70 up gives 時計. So 73 gives 時計 3 chances in
        ' 73, 75 gives 5 in 75 and 76 gives 6 in 76.
        iRND = RND.Next(i確率) '4%
        iRND \= 10 '4%
        ' Disabled kinds become ゴミ箱 instead of being redrawn, so ゴミ箱 grows commoner as kinds are
        ' switched off.
        If bキャラ(iRND) = False Then iRND = キャラ.ゴミ箱
        cCHK.Tag = iRND
        ' Tag holds the kind and is also the ImageList index.
        cCHK.Image = ImageList1.Images(iRND)
        cCHK.BackColor = Me.BackColor
        cCHK.Checked = False
        cCHK.Enabled = True
    End Sub
    Private Sub subMouse_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not sender.name = "" Then
            If sender.tag IsNot Nothing Then
                Dim cCHK As CheckBox = sender
                ' While frozen, the click only clears the check state.
                If b停止 = True Then
                    cCHK.Checked = False : Exit Sub
                End If
                ' The countdown starts on the first click after a reset, since sub初期化 leaves the
                ' timer off.
                Timer1.Enabled = True
                subコマクリック(aKOMA.IndexOf(cCHK), e.Button = MouseButtons.Right)
            End If
        End If
    End Sub
    Private Sub subコマクリック(ByVal Index As Integer, ByVal bRIGHT As Boolean)
        ' Clicking a tile that is already selected ends the selection. The right button cancels
        ' it, and the left button scores it, updates the rank and drops tiles into the gaps.
        If fnc選択済(Index) = True Then   '今回の選択をクリアする / reserve領域からコマを落下する
            fnc値確認(Index) : If bRIGHT Then sub全体解除() Else sub得点() : sub階級() : sub落下()
            aDEL.Clear() : Exit Sub
        End If
        ' A right click on an unselected tile does nothing.
        If bRIGHT = True Then Exit Sub
        sub全体解除()
        ' The clicked tile is not selected directly: the fill reaches it again through any like
        ' neighbour. So a group of n tiles ends with all n in aDEL, while a lone tile leaves aDEL
        ' empty.
        Dim aREAL As New ArrayList : aREAL.Add(Index)
        sub選択確認(aREAL, fnc値確認(Index)) : If aDEL.Count = 0 Then
            ' A single tile can be taken only when it is ゴミ箱.
            If fnc値確認(Index) <> キャラ.ゴミ箱 Then Exit Sub '一個だし
            sub選択(Index) : aDEL.Add(Index)
        End If
        Select Case Me(Index).Tag
            ' ノート groups need at least three tiles and 時計 groups at least four, otherwise the
            ' selection is dropped.
            Case キャラ.ノート : If aDEL.Count < 3 Then sub全体解除() : Exit Sub
            Case キャラ.時計 : If aDEL.Count < 4 Then sub全体解除() : Exit Sub
            ' A pencil group also floods outward from its own tiles into every touching ノート
            ' region. Those tiles join aDEL and are priced at the pencil rate.
            Case キャラ.鉛筆
                aREAL.Clear() : For Each iINDEX As Integer In aDEL : aREAL.Add(iINDEX) : Next
                sub選択確認(aREAL, キャラ.ノート) '鉛筆では再帰
        End Select
        i選択 = Me(Index).Tag : SND_CLICK.Play()
    End Sub
    Private Sub sub全体解除()
        For Each iINDEX As Integer In aDEL : sub解除(iINDEX) : Next : aDEL.Clear()
    End Sub
    ''' <summary>
    ''' Breadth-first flood fill. Each pass checks the four neighbours of every frontier tile,
    ''' selects matching unselected ones and makes them the next frontier, appending them to aDEL.
    ''' It stops on a pass that finds nothing, and it overwrites the caller's list.
    ''' </summary>
    Private Sub sub選択確認(ByVal a該当 As ArrayList, ByVal value As Integer)
        Dim iINDEX, ibuf As Integer, aBUF As New ArrayList()
        Do
            For Each ibuf In a該当
                ' Indices above or below the grid give fnc値確認 −1, which matches no kind, so
                ' vertical moves need no extra bounds test.
                iINDEX = ibuf - i横 : If fnc値確認(iINDEX) = value And Not fnc選択済(iINDEX) Then sub選択(iINDEX) : aBUF.Add(iINDEX)
                iINDEX = ibuf + i横 : If fnc値確認(iINDEX) = value And Not fnc選択済(iINDEX) Then sub選択(iINDEX) : aBUF.Add(iINDEX)
                ' Horizontal neighbours must stay in ibuf's row, otherwise ±1 would wrap to the
                ' far edge of the adjacent row.
                iINDEX = ibuf - 1 : If fnc値確認(iINDEX) = value And Not fnc選択済(iINDEX) And iINDEX >= fnc左端(ibuf) Then sub選択(iINDEX) : aBUF.Add(iINDEX)
                iINDEX = ibuf + 1 : If fnc値確認(iINDEX) = value And Not fnc選択済(iINDEX) And iINDEX <= fnc右端(ibuf) Then sub選択(iINDEX) : aBUF.Add(iINDEX)
            Next
            If aBUF.Count = 0 Then Exit Do Else a該当.Clear()
            For Each ibuf In aBUF : a該当.Add(ibuf) : aDEL.Add(ibuf) : Next : aBUF.Clear()
        Loop
    End Sub
    Private Function fnc選択済(ByVal Index As Integer) As Boolean
        ' Indices off the grid are never selected.
        If Index >= 0 And Index <= aKOMA.Count - 1 Then Return Me(Index).BackColor = Color.Blue Else Return False
    End Function
    Private Function fnc左端(ByVal Index As Integer) As Integer
        Return fnc右端(Index) - i横 + 1
    End Function
    Private Function fnc右端(ByVal Index As Integer) As Integer
        ' Last index of Index's row. With 16 columns, Index 20 gives Fix(36/16) = 2 and 2*16−1 =
        ' 31. fnc左端 then gives 31−16+1 = 16.
        Return Fix((Index + i横) / i横) * i横 - 1
    End Function
    Private Function fnc値確認(ByVal Index As Integer) As Integer
        If Index >= 0 And Index <= aKOMA.Count - 1 Then Return Me(Index).Tag Else Return -1
    End Function
    Private Sub sub選択(ByVal Index As Integer)
        Me(Index).BackColor = Color.Blue : Me(Index).Checked = True
    End Sub
    Private Sub sub解除(ByVal Index As Integer)
        Me(Index).BackColor = Me.BackColor : Me(Index).Checked = False
    End Sub
    Private Sub sub落下()
        ' Sorting lets the loop run from the highest index, the bottom row, upward.
        b停止 = True : Dim aCHK As ArrayList : aDEL.Sort()
        For i As Integer = aDEL.Count - 1 To 0 Step -1
            ' Once a lower cell in the column is refilled, the selected cells above it are no
            ' longer blue and are skipped.
            If fnc選択済(aDEL(i)) = True Then   '落下するbackcolor
                aCHK = New ArrayList
                ' Gathers the unselected tiles above, nearest first, then refills each cell from
                ' the cleared one up to row 0 and deals new tiles when they run out. With 16
                ' columns, suppose rows 10 and 11 are selected. The ten tiles above move to rows
                ' 11 down to 2, and rows 1 and 0 get new tiles.
                For index = aDEL(i) - i横 To 0 Step -i横    '落下元backcolor
                    If fnc選択済(index) = False Then aCHK.Add(Me(index))
                Next : For index = aDEL(i) To 0 Step -i横 '落下先
                    Me(index).Checked = False
                    If aCHK.Count = 0 Then
                        subコマ初期化(Me(index))
                    Else
                        Me(index).Tag = aCHK(0).Tag
                        Me(index).Image = aCHK(0).Image
                        ' Copying an unselected tile's colour also clears the blue mark at the
                        ' destination.
                        Me(index).BackColor = aCHK(0).BackColor
                        aCHK.RemoveAt(0)
                    End If
                Next
            End If
        Next
        SND_DEL.Play()
        b停止 = False
    End Sub
    Private Sub sub得点()
        Dim i得点 As Integer
        Select Case i選択
            ' 時計 adds 80 ticks of time per tile instead of points, so a group of four adds 320.
            Case キャラ.時計 : i得点 = i残り + aDEL.Count * 80 : i残り = i得点 : タイム.Text = Format(i得点, "000") : Exit Sub
            ' Other kinds rate each tile (ゴミ箱 1, 鉛筆 3, ノート 5, the rest 4), and the score gains the
            ' square of the total. For example, five hearts give 20² = 400. The score exists only
            ' as label text, read back with Val.
            Case キャラ.ゴミ箱 : i得点 = aDEL.Count
            Case キャラ.鉛筆 : i得点 = aDEL.Count * 3
            Case キャラ.ノート : i得点 = aDEL.Count * 5
            Case Else : i得点 = aDEL.Count * 4
        End Select : スコア.Text = Format(Val(スコア.Text) + i得点 ^ 2, "#0")
    End Sub
    Private Sub sub階級()
        For i As Integer = 0 To i得点.Length - 1
            ' Takes the first threshold the score is still below. A score of 650 is first below
            ' 800 at position 3, giving s階級(3).
            If Val(スコア.Text) < i得点(i) Then レベル.Text = s階級(i) : Exit Sub
        Next : レベル.Text = "元帥"
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        i残り -= 1 : タイム.Text = Format(i残り, "000")
        ' Case 0 is tested first, so game over takes precedence over the colour bands.
        Select Case i残り
            Case 0
                b停止 = True : Timer1.Enabled = False : タイム.Text = "ゲームオーバー"
                For Each cCHK As CheckBox In aKOMA : cCHK.Checked = False
                    cCHK.Enabled = False : cCHK.BackColor = Me.BackColor
                Next : b登録 = P4ToolStripMenuItem.Checked
                ' Registration is allowed only if the P4 setting is chosen and all eight kinds are
                ' enabled.
                For Each bBUF As Boolean In bキャラ : b登録 = b登録 And bBUF : Next
            Case Is < 100 : タイム.ForeColor = Color.Red
            Case Is < 300 : タイム.ForeColor = Color.Green
            Case Else : タイム.ForeColor = Color.Black
        End Select
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        sub初期化()
    End Sub
    Private Sub sub初期化()
        ' Starts a new game. Every tile is redealt, time resets to 600 ticks with the timer
        ' stopped until the next click, score resets to 0, registration is withdrawn and the rank
        ' is recomputed.
        For Each cCHK In aKOMA
            subコマ初期化(cCHK)
        Next : aDEL.Clear() : i残り = 600 : タイム.Text = 0 : タイム.ForeColor = Color.Black
        スコア.Text = 0 : b停止 = False : Timer1.Enabled = False : b登録 = False : sub階級()
    End Sub
    Private Sub 閉じるToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 閉じるToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub 目次ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 目次ToolStripMenuItem.Click
        Form2.HELP = True : Form2.Show()
    End Sub
    Private Sub バージョンToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョンToolStripMenuItem.Click
        Form2.HELP = False : Form2.Show()
    End Sub
    Private Sub リセットToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles リセットToolStripMenuItem.Click
        Button1_Click(sender, e)
    End Sub
    Private Sub XToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X10ToolStripMenuItem.Click, X12ToolStripMenuItem.Click, X14ToolStripMenuItem.Click, X16ToolStripMenuItem.Click
        ' The four size items behave as a radio group. The chosen one rebuilds the grid with its
        ' column and row counts and starts a new game.
        If Not sender.Name = "" Then
            X16ToolStripMenuItem.Checked = False
            X14ToolStripMenuItem.Checked = False
            X12ToolStripMenuItem.Checked = False
            X10ToolStripMenuItem.Checked = False
            CType(sender, ToolStripMenuItem).Checked = True
            Select Case True
                Case X16ToolStripMenuItem.Checked : subコマ作成(16, 12)
                Case X14ToolStripMenuItem.Checked : subコマ作成(14, 10)
                Case X12ToolStripMenuItem.Checked : subコマ作成(12, 8)
                Case X10ToolStripMenuItem.Checked : subコマ作成(10, 6)
            End Select : sub初期化()
        End If
    End Sub
    Private Sub CToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles ハートToolStripMenuItem.Click, 鉛筆ToolStripMenuItem.Click, 虫眼鏡ToolStripMenuItem.Click, 出口ToolStripMenuItem.Click, ノートToolStripMenuItem.Click, 唇ToolStripMenuItem.Click
        Dim iキャラ As Integer
        ' Toggling a kind updates its bキャラ flag and redeals the board at once.
        If Not sender.Name = "" Then
            CType(sender, ToolStripMenuItem).Checked = Not CType(sender, ToolStripMenuItem).Checked
            Select Case True
                Case sender Is ハートToolStripMenuItem : iキャラ = キャラ.ハート
                Case sender Is 鉛筆ToolStripMenuItem : iキャラ = キャラ.鉛筆
                Case sender Is 虫眼鏡ToolStripMenuItem : iキャラ = キャラ.虫眼鏡
                Case sender Is 出口ToolStripMenuItem : iキャラ = キャラ.出口
                Case sender Is ノートToolStripMenuItem : iキャラ = キャラ.ノート
                Case sender Is 唇ToolStripMenuItem : iキャラ = キャラ.唇
            End Select : bキャラ(iキャラ) = CType(sender, ToolStripMenuItem).Checked : sub初期化()
        End If
    End Sub
    Private Sub PToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles P4ToolStripMenuItem.Click, P6ToolStripMenuItem.Click, P8ToolStripMenuItem.Click
        ' The probability items behave as a radio group. Each sets the draw bound used in subコマ初期化
        ' and starts a new game.
        If Not sender.Name = "" Then
            P4ToolStripMenuItem.Checked = False
            P6ToolStripMenuItem.Checked = False
            P8ToolStripMenuItem.Checked = False
            CType(sender, ToolStripMenuItem).Checked = True
            Select Case True
                Case P4ToolStripMenuItem.Checked : i確率 = 73 '4%
                Case P6ToolStripMenuItem.Checked : i確率 = 75
                Case P8ToolStripMenuItem.Checked : i確率 = 76
            End Select : sub初期化()
        End If
    End Sub
    Private Sub ランキングToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ランキングToolStripMenuItem.Click
        ' The ranking form's bINS control is enabled only when the last game ended eligible for
        ' registration.
        Form3.Show() : Form3.bINS.Enabled = b登録
    End Sub
End Class
