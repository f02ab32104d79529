Public Class Form3
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnc一覧("")
    End Sub
    Private Sub bINS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bINS.Click
        If 名前.Text.Trim() = "" Then 状態.Text = "名前を入力してください" : Exit Sub
        Dim wRES As New webget.response
        ' A finished game is entered once: after the server takes it, 登録 stays off for that game.
        If fnc一覧("?name=" & wRES.Encode(名前.Text.Trim()) & "&score=" & Form1.スコア.Text &
                  "&level=" & wRES.Encode(Form1.レベル.Text)) Then
            bINS.Enabled = False : Form1.b登録 = False
        End If
    End Sub
    ''' <summary>
    ''' Sends the query to the ranking server and lists the ranking it answers, one entry a line;
    ''' on a failure the list is emptied and the response's MESSAGE is shown.
    ''' </summary>
    Private Function fnc一覧(ByVal sQUERY As String) As Boolean
        Dim wRES As New webget.response
        wRES.URL = Configuration.ConfigurationManager.AppSettings("RankingURL") & sQUERY
        一覧.Items.Clear()
        If wRES.STATUS <> Net.HttpStatusCode.OK Then 状態.Text = wRES.MESSAGE : Return False
        一覧.Items.AddRange(wRES.DATA.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries))
        状態.Text = "" : Return True
    End Function
End Class
