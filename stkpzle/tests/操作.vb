Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the game's own default forms as a player does: a press raises the tile's own MouseDown,
''' a tick raises Timer1's own Tick, and menu items and buttons are clicked.
''' </summary>
Friend Module 操作
    Friend Function 開始() As Form1
        閉じる()
        Global.stkpzle.My.MyProject.Forms.Form1.Show()
        Return Global.stkpzle.My.MyProject.Forms.Form1
    End Function

    Friend Sub 閉じる()
        With Global.stkpzle.My.MyProject.Forms
            .Form1 = Nothing : .Form2 = Nothing : .Form3 = Nothing
        End With
    End Sub

    Private Sub 発生(ByVal target As Object, ByVal name As String, ByVal e As EventArgs)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Friend Sub 押す(ByVal f As Form1, ByVal index As Integer, Optional ByVal button As MouseButtons = MouseButtons.Left)
        発生(f(index), "OnMouseDown", New MouseEventArgs(button, 1, 0, 0, 0))
    End Sub

    Friend Sub 時間経過(ByVal f As Form1, ByVal ticks As Integer)
        For i = 1 To ticks : 発生(f.Timer1, "OnTick", EventArgs.Empty) : Next
    End Sub

    ''' <summary>
    ''' Lays 虫眼鏡 and ハート out, unselected, as a checkerboard on the 16-wide grid, so that no two
    ''' neighbours match, then puts kind on the given tiles.
    ''' </summary>
    Friend Sub 並べる(ByVal f As Form1, ByVal kind As Form1.キャラ, ParamArray indices() As Integer)
        For i = 0 To f.Controls.OfType(Of CheckBox)().Count() - 1
            f(i).Tag = (i \ 16 + i Mod 16) Mod 2 : f(i).BackColor = f.BackColor
        Next
        For Each i In indices : f(i).Tag = CInt(kind) : Next
    End Sub

    Friend Function 選択(ByVal f As Form1) As Integer()
        Return Enumerable.Range(0, f.Controls.OfType(Of CheckBox)().Count()).Where(Function(i) f(i).BackColor = Color.Blue).ToArray()
    End Function
End Module
