Public Class Form2
    Private s遊び方 As String = "同じ種類のコマが 2 個以上つながった所を左クリックすると選択されます。" & vbCrLf &
        "選択したコマをもう一度左クリックすると消えて得点になり、上のコマが落ちてきます。" & vbCrLf &
        "選択したコマを右クリックすると選択を取り消します。" & vbCrLf &
        "得点は (消した数 x 倍率) の 2 乗です。倍率はゴミ箱 1、鉛筆 3、ノート 5、ほかは 4 です。" & vbCrLf &
        "ゴミ箱は 1 個でも消せます。ノートは 3 個以上、時計は 4 個以上で消せます。" & vbCrLf &
        "鉛筆は隣り合うノートも一緒に選択します。" & vbCrLf &
        "時計は得点の代わりに 1 個につき 80 の時間を増やします。" & vbCrLf &
        "時間は最初のクリックで 600 から減り始め、0 でゲームオーバーです。" & vbCrLf &
        "ランキングに登録できるのは、時計 4% ですべてのコマを使ったゲームだけです。"
    Private bHELP As Boolean
    ''' <summary>
    ''' True shows how to play, False the name and version; setting it while the window is open
    ''' switches what it shows.
    ''' </summary>
    Public Property HELP() As Boolean
        Get
            Return bHELP
        End Get
        Set(ByVal value As Boolean)
            bHELP = value
            If bHELP Then
                Me.Text = "目次" : 説明.Text = s遊び方
            Else
                Me.Text = "バージョン"
                説明.Text = My.Application.Info.Title & vbCrLf & "バージョン " & My.Application.Info.Version.ToString()
            End If
        End Set
    End Property
End Class
