<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.TextBoxKensakuMoji = New System.Windows.Forms.TextBox()
        Me.LabelKensakuMoji = New System.Windows.Forms.Label()
        Me.LabelSearchCount = New System.Windows.Forms.Label()
        Me.LabelFolderName = New System.Windows.Forms.Label()
        Me.TextBoxFolderPath = New System.Windows.Forms.TextBox()
        Me.PictureBoxFormSizeChange = New System.Windows.Forms.PictureBox()
        Me.LabelProcessTime = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxFullhalf = New System.Windows.Forms.CheckBox()
        Me.CheckBoxUpperLower = New System.Windows.Forms.CheckBox()
        Me.ButtonKeyborde = New System.Windows.Forms.Button()
        Me.LabelCache = New System.Windows.Forms.Label()
        Me.CheckBoxFormMainTopMost = New System.Windows.Forms.CheckBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.CheckBoxAutoColumnWidth = New System.Windows.Forms.CheckBox()
        Me.ButtonSetting = New System.Windows.Forms.Button()
        Me.CheckBoxExplorer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxApplication = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIgnoreHyphen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIgnoreSpace = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTargetDirectory = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSearchTarget = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPreCache = New System.Windows.Forms.CheckBox()
        Me.RadioButton0 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.LabelJogaiMoji = New System.Windows.Forms.Label()
        Me.TextBoxJogaiMoji = New System.Windows.Forms.TextBox()
        Me.ButtonOptionHide = New System.Windows.Forms.Button()
        Me.ButtonOptionShow = New System.Windows.Forms.Button()
        Me.TimerKeyborde = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBoxFormSizeChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(12, 259)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 30)
        Me.ButtonClose.TabIndex = 0
        Me.ButtonClose.Text = "閉じる"
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'TextBoxKensakuMoji
        '
        Me.TextBoxKensakuMoji.AllowDrop = True
        Me.TextBoxKensakuMoji.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextBoxKensakuMoji.Location = New System.Drawing.Point(12, 71)
        Me.TextBoxKensakuMoji.Name = "TextBoxKensakuMoji"
        Me.TextBoxKensakuMoji.Size = New System.Drawing.Size(126, 19)
        Me.TextBoxKensakuMoji.TabIndex = 32
        '
        'LabelKensakuMoji
        '
        Me.LabelKensakuMoji.AutoSize = True
        Me.LabelKensakuMoji.Location = New System.Drawing.Point(12, 56)
        Me.LabelKensakuMoji.Name = "LabelKensakuMoji"
        Me.LabelKensakuMoji.Size = New System.Drawing.Size(53, 12)
        Me.LabelKensakuMoji.TabIndex = 36
        Me.LabelKensakuMoji.Text = "検索文字"
        '
        'LabelSearchCount
        '
        Me.LabelSearchCount.AutoSize = True
        Me.LabelSearchCount.ForeColor = System.Drawing.Color.Red
        Me.LabelSearchCount.Location = New System.Drawing.Point(428, 54)
        Me.LabelSearchCount.Name = "LabelSearchCount"
        Me.LabelSearchCount.Size = New System.Drawing.Size(101, 12)
        Me.LabelSearchCount.TabIndex = 39
        Me.LabelSearchCount.Text = "見つかりません。"
        Me.LabelSearchCount.Visible = False
        '
        'LabelFolderName
        '
        Me.LabelFolderName.AutoSize = True
        Me.LabelFolderName.Location = New System.Drawing.Point(12, 9)
        Me.LabelFolderName.Name = "LabelFolderName"
        Me.LabelFolderName.Size = New System.Drawing.Size(101, 12)
        Me.LabelFolderName.TabIndex = 43
        Me.LabelFolderName.Text = "検索フォルダー名"
        '
        'TextBoxFolderPath
        '
        Me.TextBoxFolderPath.AllowDrop = True
        Me.TextBoxFolderPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFolderPath.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxFolderPath.Location = New System.Drawing.Point(12, 24)
        Me.TextBoxFolderPath.Name = "TextBoxFolderPath"
        Me.TextBoxFolderPath.Size = New System.Drawing.Size(1112, 19)
        Me.TextBoxFolderPath.TabIndex = 42
        Me.TextBoxFolderPath.TabStop = False
        '
        'PictureBoxFormSizeChange
        '
        Me.PictureBoxFormSizeChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxFormSizeChange.Image = CType(resources.GetObject("PictureBoxFormSizeChange.Image"), System.Drawing.Image)
        Me.PictureBoxFormSizeChange.Location = New System.Drawing.Point(1123, 286)
        Me.PictureBoxFormSizeChange.Name = "PictureBoxFormSizeChange"
        Me.PictureBoxFormSizeChange.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxFormSizeChange.TabIndex = 47
        Me.PictureBoxFormSizeChange.TabStop = False
        '
        'LabelProcessTime
        '
        Me.LabelProcessTime.AutoSize = True
        Me.LabelProcessTime.Location = New System.Drawing.Point(12, 93)
        Me.LabelProcessTime.Name = "LabelProcessTime"
        Me.LabelProcessTime.Size = New System.Drawing.Size(77, 12)
        Me.LabelProcessTime.TabIndex = 50
        Me.LabelProcessTime.Text = "Process time"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton2.TabIndex = 52
        Me.RadioButton2.Text = "フォルダー２"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(430, 4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton3.TabIndex = 53
        Me.RadioButton3.Text = "フォルダー３"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(230, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton1.TabIndex = 54
        Me.RadioButton1.Text = "フォルダー１"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'CheckBoxFullhalf
        '
        Me.CheckBoxFullhalf.Checked = True
        Me.CheckBoxFullhalf.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxFullhalf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxFullhalf.Location = New System.Drawing.Point(153, 148)
        Me.CheckBoxFullhalf.Name = "CheckBoxFullhalf"
        Me.CheckBoxFullhalf.Size = New System.Drawing.Size(126, 16)
        Me.CheckBoxFullhalf.TabIndex = 55
        Me.CheckBoxFullhalf.Text = "全角・半角 同一視"
        Me.CheckBoxFullhalf.UseVisualStyleBackColor = True
        '
        'CheckBoxUpperLower
        '
        Me.CheckBoxUpperLower.Checked = True
        Me.CheckBoxUpperLower.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxUpperLower.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxUpperLower.Location = New System.Drawing.Point(153, 173)
        Me.CheckBoxUpperLower.Name = "CheckBoxUpperLower"
        Me.CheckBoxUpperLower.Size = New System.Drawing.Size(126, 16)
        Me.CheckBoxUpperLower.TabIndex = 56
        Me.CheckBoxUpperLower.Text = "大・小文字 同一視"
        Me.CheckBoxUpperLower.UseVisualStyleBackColor = True
        '
        'ButtonKeyborde
        '
        Me.ButtonKeyborde.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonKeyborde.Enabled = False
        Me.ButtonKeyborde.Location = New System.Drawing.Point(12, 187)
        Me.ButtonKeyborde.Name = "ButtonKeyborde"
        Me.ButtonKeyborde.Size = New System.Drawing.Size(75, 30)
        Me.ButtonKeyborde.TabIndex = 57
        Me.ButtonKeyborde.Text = "キーボード"
        Me.ButtonKeyborde.UseVisualStyleBackColor = True
        '
        'LabelCache
        '
        Me.LabelCache.Enabled = False
        Me.LabelCache.Location = New System.Drawing.Point(298, 48)
        Me.LabelCache.Name = "LabelCache"
        Me.LabelCache.Size = New System.Drawing.Size(120, 18)
        Me.LabelCache.TabIndex = 58
        Me.LabelCache.Text = "キャッシュ：1234 件"
        Me.LabelCache.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'CheckBoxFormMainTopMost
        '
        Me.CheckBoxFormMainTopMost.Checked = True
        Me.CheckBoxFormMainTopMost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxFormMainTopMost.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxFormMainTopMost.Location = New System.Drawing.Point(153, 273)
        Me.CheckBoxFormMainTopMost.Name = "CheckBoxFormMainTopMost"
        Me.CheckBoxFormMainTopMost.Size = New System.Drawing.Size(126, 16)
        Me.CheckBoxFormMainTopMost.TabIndex = 59
        Me.CheckBoxFormMainTopMost.Text = "最前面"
        Me.CheckBoxFormMainTopMost.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.SystemColors.Control
        Me.ListView1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(300, 71)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(824, 214)
        Me.ListView1.TabIndex = 60
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'CheckBoxAutoColumnWidth
        '
        Me.CheckBoxAutoColumnWidth.Checked = True
        Me.CheckBoxAutoColumnWidth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAutoColumnWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxAutoColumnWidth.Location = New System.Drawing.Point(153, 248)
        Me.CheckBoxAutoColumnWidth.Name = "CheckBoxAutoColumnWidth"
        Me.CheckBoxAutoColumnWidth.Size = New System.Drawing.Size(126, 16)
        Me.CheckBoxAutoColumnWidth.TabIndex = 61
        Me.CheckBoxAutoColumnWidth.Text = "自動列幅"
        Me.CheckBoxAutoColumnWidth.UseVisualStyleBackColor = True
        '
        'ButtonSetting
        '
        Me.ButtonSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonSetting.Location = New System.Drawing.Point(12, 223)
        Me.ButtonSetting.Name = "ButtonSetting"
        Me.ButtonSetting.Size = New System.Drawing.Size(75, 30)
        Me.ButtonSetting.TabIndex = 491
        Me.ButtonSetting.Text = "設　定"
        Me.ButtonSetting.UseVisualStyleBackColor = True
        '
        'CheckBoxExplorer
        '
        Me.CheckBoxExplorer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxExplorer.AutoSize = True
        Me.CheckBoxExplorer.Location = New System.Drawing.Point(866, 50)
        Me.CheckBoxExplorer.Name = "CheckBoxExplorer"
        Me.CheckBoxExplorer.Size = New System.Drawing.Size(120, 16)
        Me.CheckBoxExplorer.TabIndex = 494
        Me.CheckBoxExplorer.Text = "エクスプローラー"
        Me.CheckBoxExplorer.UseVisualStyleBackColor = True
        '
        'CheckBoxApplication
        '
        Me.CheckBoxApplication.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxApplication.AutoSize = True
        Me.CheckBoxApplication.Checked = True
        Me.CheckBoxApplication.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxApplication.Location = New System.Drawing.Point(1000, 50)
        Me.CheckBoxApplication.Name = "CheckBoxApplication"
        Me.CheckBoxApplication.Size = New System.Drawing.Size(120, 16)
        Me.CheckBoxApplication.TabIndex = 495
        Me.CheckBoxApplication.Text = "アプリケーション"
        Me.CheckBoxApplication.UseVisualStyleBackColor = True
        '
        'CheckBoxIgnoreHyphen
        '
        Me.CheckBoxIgnoreHyphen.Checked = True
        Me.CheckBoxIgnoreHyphen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxIgnoreHyphen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxIgnoreHyphen.Location = New System.Drawing.Point(153, 198)
        Me.CheckBoxIgnoreHyphen.Name = "CheckBoxIgnoreHyphen"
        Me.CheckBoxIgnoreHyphen.Size = New System.Drawing.Size(126, 16)
        Me.CheckBoxIgnoreHyphen.TabIndex = 496
        Me.CheckBoxIgnoreHyphen.Text = "ハイフン無視"
        Me.CheckBoxIgnoreHyphen.UseVisualStyleBackColor = True
        '
        'CheckBoxIgnoreSpace
        '
        Me.CheckBoxIgnoreSpace.Checked = True
        Me.CheckBoxIgnoreSpace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxIgnoreSpace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxIgnoreSpace.Location = New System.Drawing.Point(153, 223)
        Me.CheckBoxIgnoreSpace.Name = "CheckBoxIgnoreSpace"
        Me.CheckBoxIgnoreSpace.Size = New System.Drawing.Size(126, 16)
        Me.CheckBoxIgnoreSpace.TabIndex = 497
        Me.CheckBoxIgnoreSpace.Text = "空白無視"
        Me.CheckBoxIgnoreSpace.UseVisualStyleBackColor = True
        '
        'CheckBoxTargetDirectory
        '
        Me.CheckBoxTargetDirectory.AutoCheck = False
        Me.CheckBoxTargetDirectory.Checked = True
        Me.CheckBoxTargetDirectory.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxTargetDirectory.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTargetDirectory.Location = New System.Drawing.Point(153, 98)
        Me.CheckBoxTargetDirectory.Name = "CheckBoxTargetDirectory"
        Me.CheckBoxTargetDirectory.Size = New System.Drawing.Size(138, 16)
        Me.CheckBoxTargetDirectory.TabIndex = 498
        Me.CheckBoxTargetDirectory.Text = "トップディレクトリ"
        Me.CheckBoxTargetDirectory.UseVisualStyleBackColor = True
        '
        'CheckBoxSearchTarget
        '
        Me.CheckBoxSearchTarget.Checked = True
        Me.CheckBoxSearchTarget.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSearchTarget.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSearchTarget.Location = New System.Drawing.Point(153, 123)
        Me.CheckBoxSearchTarget.Name = "CheckBoxSearchTarget"
        Me.CheckBoxSearchTarget.Size = New System.Drawing.Size(126, 16)
        Me.CheckBoxSearchTarget.TabIndex = 499
        Me.CheckBoxSearchTarget.Text = "ファイル名検索"
        Me.CheckBoxSearchTarget.UseVisualStyleBackColor = True
        '
        'CheckBoxPreCache
        '
        Me.CheckBoxPreCache.AutoCheck = False
        Me.CheckBoxPreCache.Checked = True
        Me.CheckBoxPreCache.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPreCache.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxPreCache.Location = New System.Drawing.Point(153, 73)
        Me.CheckBoxPreCache.Name = "CheckBoxPreCache"
        Me.CheckBoxPreCache.Size = New System.Drawing.Size(138, 16)
        Me.CheckBoxPreCache.TabIndex = 500
        Me.CheckBoxPreCache.Text = "先行キャッシュ 有効"
        Me.CheckBoxPreCache.UseVisualStyleBackColor = True
        '
        'RadioButton0
        '
        Me.RadioButton0.AutoSize = True
        Me.RadioButton0.Location = New System.Drawing.Point(130, 4)
        Me.RadioButton0.Name = "RadioButton0"
        Me.RadioButton0.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton0.TabIndex = 503
        Me.RadioButton0.Text = "フォルダー０"
        Me.RadioButton0.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(530, 4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton4.TabIndex = 504
        Me.RadioButton4.Text = "フォルダー４"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(630, 4)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton5.TabIndex = 505
        Me.RadioButton5.Text = "フォルダー５"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(730, 4)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton6.TabIndex = 506
        Me.RadioButton6.Text = "フォルダー６"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(830, 4)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton7.TabIndex = 507
        Me.RadioButton7.Text = "フォルダー７"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(930, 4)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton8.TabIndex = 508
        Me.RadioButton8.Text = "フォルダー８"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(1030, 4)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton9.TabIndex = 509
        Me.RadioButton9.Text = "フォルダー９"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'LabelJogaiMoji
        '
        Me.LabelJogaiMoji.AutoSize = True
        Me.LabelJogaiMoji.Location = New System.Drawing.Point(10, 123)
        Me.LabelJogaiMoji.Name = "LabelJogaiMoji"
        Me.LabelJogaiMoji.Size = New System.Drawing.Size(53, 12)
        Me.LabelJogaiMoji.TabIndex = 510
        Me.LabelJogaiMoji.Text = "除外文字"
        '
        'TextBoxJogaiMoji
        '
        Me.TextBoxJogaiMoji.AllowDrop = True
        Me.TextBoxJogaiMoji.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextBoxJogaiMoji.Location = New System.Drawing.Point(69, 120)
        Me.TextBoxJogaiMoji.Name = "TextBoxJogaiMoji"
        Me.TextBoxJogaiMoji.Size = New System.Drawing.Size(67, 19)
        Me.TextBoxJogaiMoji.TabIndex = 511
        '
        'ButtonOptionHide
        '
        Me.ButtonOptionHide.Enabled = False
        Me.ButtonOptionHide.Location = New System.Drawing.Point(153, 48)
        Me.ButtonOptionHide.Name = "ButtonOptionHide"
        Me.ButtonOptionHide.Size = New System.Drawing.Size(130, 19)
        Me.ButtonOptionHide.TabIndex = 512
        Me.ButtonOptionHide.Text = "←　設定値を隠す　　"
        Me.ButtonOptionHide.UseVisualStyleBackColor = True
        '
        'ButtonOptionShow
        '
        Me.ButtonOptionShow.Location = New System.Drawing.Point(75, 48)
        Me.ButtonOptionShow.Name = "ButtonOptionShow"
        Me.ButtonOptionShow.Size = New System.Drawing.Size(63, 19)
        Me.ButtonOptionShow.TabIndex = 513
        Me.ButtonOptionShow.Text = "表示　→"
        Me.ButtonOptionShow.UseVisualStyleBackColor = True
        '
        'TimerKeyborde
        '
        Me.TimerKeyborde.Interval = 1000
        '
        'FormMain
        '
        Me.AcceptButton = Me.ButtonClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(1138, 301)
        Me.Controls.Add(Me.ButtonOptionShow)
        Me.Controls.Add(Me.ButtonOptionHide)
        Me.Controls.Add(Me.TextBoxJogaiMoji)
        Me.Controls.Add(Me.LabelJogaiMoji)
        Me.Controls.Add(Me.RadioButton9)
        Me.Controls.Add(Me.RadioButton8)
        Me.Controls.Add(Me.RadioButton7)
        Me.Controls.Add(Me.RadioButton6)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton0)
        Me.Controls.Add(Me.CheckBoxPreCache)
        Me.Controls.Add(Me.CheckBoxSearchTarget)
        Me.Controls.Add(Me.CheckBoxTargetDirectory)
        Me.Controls.Add(Me.CheckBoxIgnoreSpace)
        Me.Controls.Add(Me.CheckBoxIgnoreHyphen)
        Me.Controls.Add(Me.CheckBoxApplication)
        Me.Controls.Add(Me.CheckBoxExplorer)
        Me.Controls.Add(Me.LabelSearchCount)
        Me.Controls.Add(Me.ButtonSetting)
        Me.Controls.Add(Me.CheckBoxAutoColumnWidth)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.CheckBoxFormMainTopMost)
        Me.Controls.Add(Me.LabelCache)
        Me.Controls.Add(Me.ButtonKeyborde)
        Me.Controls.Add(Me.CheckBoxUpperLower)
        Me.Controls.Add(Me.CheckBoxFullhalf)
        Me.Controls.Add(Me.LabelProcessTime)
        Me.Controls.Add(Me.LabelFolderName)
        Me.Controls.Add(Me.TextBoxFolderPath)
        Me.Controls.Add(Me.LabelKensakuMoji)
        Me.Controls.Add(Me.TextBoxKensakuMoji)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.PictureBoxFormSizeChange)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1920, 1080)
        Me.MinimumSize = New System.Drawing.Size(840, 340)
        Me.Name = "FormMain"
        Me.Text = "AsFileSearch Ver x.xx"
        CType(Me.PictureBoxFormSizeChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents TextBoxKensakuMoji As System.Windows.Forms.TextBox
    Friend WithEvents LabelKensakuMoji As System.Windows.Forms.Label
    Friend WithEvents LabelSearchCount As System.Windows.Forms.Label
    Friend WithEvents LabelFolderName As System.Windows.Forms.Label
    Friend WithEvents TextBoxFolderPath As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxFormSizeChange As System.Windows.Forms.PictureBox
    Friend WithEvents LabelProcessTime As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxFullhalf As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxUpperLower As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonKeyborde As System.Windows.Forms.Button
    Friend WithEvents LabelCache As System.Windows.Forms.Label
    Friend WithEvents CheckBoxFormMainTopMost As System.Windows.Forms.CheckBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents CheckBoxAutoColumnWidth As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonSetting As System.Windows.Forms.Button
    Friend WithEvents CheckBoxExplorer As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxApplication As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIgnoreHyphen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIgnoreSpace As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTargetDirectory As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSearchTarget As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPreCache As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelJogaiMoji As System.Windows.Forms.Label
    Friend WithEvents TextBoxJogaiMoji As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOptionHide As System.Windows.Forms.Button
    Friend WithEvents ButtonOptionShow As System.Windows.Forms.Button
    Friend WithEvents TimerKeyborde As System.Windows.Forms.Timer
End Class
