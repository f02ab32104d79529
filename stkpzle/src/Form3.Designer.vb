<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.一覧 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.名前 = New System.Windows.Forms.TextBox()
        Me.bINS = New System.Windows.Forms.Button()
        Me.状態 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '一覧
        '
        Me.一覧.Location = New System.Drawing.Point(12, 12)
        Me.一覧.Name = "一覧"
        Me.一覧.Size = New System.Drawing.Size(296, 220)
        Me.一覧.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 247)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "名前"
        '
        '名前
        '
        Me.名前.Location = New System.Drawing.Point(50, 244)
        Me.名前.Name = "名前"
        Me.名前.Size = New System.Drawing.Size(170, 19)
        Me.名前.TabIndex = 2
        '
        'bINS
        '
        Me.bINS.Enabled = False
        Me.bINS.Location = New System.Drawing.Point(230, 242)
        Me.bINS.Name = "bINS"
        Me.bINS.Size = New System.Drawing.Size(78, 23)
        Me.bINS.TabIndex = 3
        Me.bINS.Text = "登録"
        Me.bINS.UseVisualStyleBackColor = True
        '
        '状態
        '
        Me.状態.Location = New System.Drawing.Point(12, 275)
        Me.状態.Name = "状態"
        Me.状態.Size = New System.Drawing.Size(296, 40)
        Me.状態.TabIndex = 4
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 324)
        Me.Controls.Add(Me.状態)
        Me.Controls.Add(Me.bINS)
        Me.Controls.Add(Me.名前)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.一覧)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ランキング"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 一覧 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 名前 As System.Windows.Forms.TextBox
    Friend WithEvents bINS As System.Windows.Forms.Button
    Friend WithEvents 状態 As System.Windows.Forms.Label

End Class
