<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.スコア = New System.Windows.Forms.Label()
        Me.タイム = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.レベル = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ランキングToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.リセットToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.閉じるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.オプションToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.サイズToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X16ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X14ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.コマToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ハートToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.鉛筆ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.虫眼鏡ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.出口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ノートToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.唇ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.時計ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.P4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.P6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.P8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ゴミ箱ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.目次ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョンToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Red
        Me.ImageList1.Images.SetKeyName(0, "serch.bmp")
        Me.ImageList1.Images.SetKeyName(1, "favo.bmp")
        Me.ImageList1.Images.SetKeyName(2, "dust.bmp")
        Me.ImageList1.Images.SetKeyName(3, "rule.bmp")
        Me.ImageList1.Images.SetKeyName(4, "exit.bmp")
        Me.ImageList1.Images.SetKeyName(5, "write.bmp")
        Me.ImageList1.Images.SetKeyName(6, "talk.bmp")
        Me.ImageList1.Images.SetKeyName(7, "timer.bmp")
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 514)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "TIME"
        '
        'Timer1
        '
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 492)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "SCORE"
        '
        'スコア
        '
        Me.スコア.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.スコア.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.スコア.Location = New System.Drawing.Point(70, 492)
        Me.スコア.Name = "スコア"
        Me.スコア.Size = New System.Drawing.Size(128, 15)
        Me.スコア.TabIndex = 2
        Me.スコア.Text = "0"
        Me.スコア.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'タイム
        '
        Me.タイム.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.タイム.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.タイム.Location = New System.Drawing.Point(70, 514)
        Me.タイム.Name = "タイム"
        Me.タイム.Size = New System.Drawing.Size(128, 15)
        Me.タイム.TabIndex = 3
        Me.タイム.Text = "0"
        Me.タイム.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(488, 494)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 35)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "リセット"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(245, 492)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "LEVEL"
        '
        'レベル
        '
        Me.レベル.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.レベル.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.レベル.Location = New System.Drawing.Point(245, 514)
        Me.レベル.Name = "レベル"
        Me.レベル.Size = New System.Drawing.Size(207, 15)
        Me.レベル.TabIndex = 6
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルToolStripMenuItem, Me.オプションToolStripMenuItem, Me.ヘルプToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(612, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルToolStripMenuItem
        '
        Me.ファイルToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ランキングToolStripMenuItem, Me.ToolStripMenuItem1, Me.リセットToolStripMenuItem, Me.閉じるToolStripMenuItem})
        Me.ファイルToolStripMenuItem.Name = "ファイルToolStripMenuItem"
        Me.ファイルToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.ファイルToolStripMenuItem.Text = "ファイル"
        '
        'ランキングToolStripMenuItem
        '
        Me.ランキングToolStripMenuItem.Name = "ランキングToolStripMenuItem"
        Me.ランキングToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ランキングToolStripMenuItem.Text = "ランキング"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(116, 6)
        '
        'リセットToolStripMenuItem
        '
        Me.リセットToolStripMenuItem.Name = "リセットToolStripMenuItem"
        Me.リセットToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.リセットToolStripMenuItem.Text = "リセット"
        '
        '閉じるToolStripMenuItem
        '
        Me.閉じるToolStripMenuItem.Name = "閉じるToolStripMenuItem"
        Me.閉じるToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.閉じるToolStripMenuItem.Text = "閉じる"
        '
        'オプションToolStripMenuItem
        '
        Me.オプションToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.サイズToolStripMenuItem, Me.コマToolStripMenuItem})
        Me.オプションToolStripMenuItem.Name = "オプションToolStripMenuItem"
        Me.オプションToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.オプションToolStripMenuItem.Text = "オプション"
        Me.オプションToolStripMenuItem.Visible = False
        '
        'サイズToolStripMenuItem
        '
        Me.サイズToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.X16ToolStripMenuItem, Me.X14ToolStripMenuItem, Me.X12ToolStripMenuItem, Me.X10ToolStripMenuItem})
        Me.サイズToolStripMenuItem.Name = "サイズToolStripMenuItem"
        Me.サイズToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.サイズToolStripMenuItem.Text = "サイズ"
        '
        'X16ToolStripMenuItem
        '
        Me.X16ToolStripMenuItem.Checked = True
        Me.X16ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.X16ToolStripMenuItem.Name = "X16ToolStripMenuItem"
        Me.X16ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.X16ToolStripMenuItem.Text = "16x12"
        '
        'X14ToolStripMenuItem
        '
        Me.X14ToolStripMenuItem.Name = "X14ToolStripMenuItem"
        Me.X14ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.X14ToolStripMenuItem.Text = "14x10"
        '
        'X12ToolStripMenuItem
        '
        Me.X12ToolStripMenuItem.Name = "X12ToolStripMenuItem"
        Me.X12ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.X12ToolStripMenuItem.Text = "12x8"
        '
        'X10ToolStripMenuItem
        '
        Me.X10ToolStripMenuItem.Name = "X10ToolStripMenuItem"
        Me.X10ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.X10ToolStripMenuItem.Text = "10x6"
        '
        'コマToolStripMenuItem
        '
        Me.コマToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ハートToolStripMenuItem, Me.鉛筆ToolStripMenuItem, Me.虫眼鏡ToolStripMenuItem, Me.出口ToolStripMenuItem, Me.ノートToolStripMenuItem, Me.唇ToolStripMenuItem, Me.時計ToolStripMenuItem, Me.ゴミ箱ToolStripMenuItem})
        Me.コマToolStripMenuItem.Name = "コマToolStripMenuItem"
        Me.コマToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.コマToolStripMenuItem.Text = "コマ"
        '
        'ハートToolStripMenuItem
        '
        Me.ハートToolStripMenuItem.Checked = True
        Me.ハートToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ハートToolStripMenuItem.Name = "ハートToolStripMenuItem"
        Me.ハートToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.ハートToolStripMenuItem.Text = "ハート"
        '
        '鉛筆ToolStripMenuItem
        '
        Me.鉛筆ToolStripMenuItem.Checked = True
        Me.鉛筆ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.鉛筆ToolStripMenuItem.Name = "鉛筆ToolStripMenuItem"
        Me.鉛筆ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.鉛筆ToolStripMenuItem.Text = "鉛筆"
        '
        '虫眼鏡ToolStripMenuItem
        '
        Me.虫眼鏡ToolStripMenuItem.Checked = True
        Me.虫眼鏡ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.虫眼鏡ToolStripMenuItem.Name = "虫眼鏡ToolStripMenuItem"
        Me.虫眼鏡ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.虫眼鏡ToolStripMenuItem.Text = "虫眼鏡"
        '
        '出口ToolStripMenuItem
        '
        Me.出口ToolStripMenuItem.Checked = True
        Me.出口ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.出口ToolStripMenuItem.Name = "出口ToolStripMenuItem"
        Me.出口ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.出口ToolStripMenuItem.Text = "出口"
        '
        'ノートToolStripMenuItem
        '
        Me.ノートToolStripMenuItem.Checked = True
        Me.ノートToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ノートToolStripMenuItem.Name = "ノートToolStripMenuItem"
        Me.ノートToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.ノートToolStripMenuItem.Text = "ノート"
        '
        '唇ToolStripMenuItem
        '
        Me.唇ToolStripMenuItem.Checked = True
        Me.唇ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.唇ToolStripMenuItem.Name = "唇ToolStripMenuItem"
        Me.唇ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.唇ToolStripMenuItem.Text = "唇"
        '
        '時計ToolStripMenuItem
        '
        Me.時計ToolStripMenuItem.Checked = True
        Me.時計ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.時計ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P4ToolStripMenuItem, Me.P6ToolStripMenuItem, Me.P8ToolStripMenuItem})
        Me.時計ToolStripMenuItem.Name = "時計ToolStripMenuItem"
        Me.時計ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.時計ToolStripMenuItem.Text = "時計"
        '
        'P4ToolStripMenuItem
        '
        Me.P4ToolStripMenuItem.Checked = True
        Me.P4ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.P4ToolStripMenuItem.Name = "P4ToolStripMenuItem"
        Me.P4ToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.P4ToolStripMenuItem.Text = "4%"
        '
        'P6ToolStripMenuItem
        '
        Me.P6ToolStripMenuItem.Name = "P6ToolStripMenuItem"
        Me.P6ToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.P6ToolStripMenuItem.Text = "6%"
        '
        'P8ToolStripMenuItem
        '
        Me.P8ToolStripMenuItem.Name = "P8ToolStripMenuItem"
        Me.P8ToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.P8ToolStripMenuItem.Text = "8%"
        '
        'ゴミ箱ToolStripMenuItem
        '
        Me.ゴミ箱ToolStripMenuItem.Checked = True
        Me.ゴミ箱ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ゴミ箱ToolStripMenuItem.Enabled = False
        Me.ゴミ箱ToolStripMenuItem.Name = "ゴミ箱ToolStripMenuItem"
        Me.ゴミ箱ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.ゴミ箱ToolStripMenuItem.Text = "ゴミ箱"
        '
        'ヘルプToolStripMenuItem
        '
        Me.ヘルプToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.目次ToolStripMenuItem, Me.バージョンToolStripMenuItem})
        Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        Me.ヘルプToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ヘルプToolStripMenuItem.Text = "ヘルプ"
        '
        '目次ToolStripMenuItem
        '
        Me.目次ToolStripMenuItem.Name = "目次ToolStripMenuItem"
        Me.目次ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.目次ToolStripMenuItem.Text = "目次"
        '
        'バージョンToolStripMenuItem
        '
        Me.バージョンToolStripMenuItem.Name = "バージョンToolStripMenuItem"
        Me.バージョンToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.バージョンToolStripMenuItem.Text = "バージョン"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 538)
        Me.Controls.Add(Me.レベル)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.タイム)
        Me.Controls.Add(Me.スコア)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "パズル"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents スコア As System.Windows.Forms.Label
    Friend WithEvents タイム As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents レベル As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 閉じるToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 目次ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョンToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents リセットToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents オプションToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents サイズToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X16ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X14ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents コマToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ハートToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 鉛筆ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 虫眼鏡ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 出口ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ノートToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 唇ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 時計ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ゴミ箱ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ランキングToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
