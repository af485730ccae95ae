<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSetting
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PropertyGridSetting = New System.Windows.Forms.PropertyGrid()
        Me.ButtonReturn = New System.Windows.Forms.Button()
        Me.ButtonReStart = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'PropertyGridSetting
        '
        Me.PropertyGridSetting.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PropertyGridSetting.Location = New System.Drawing.Point(12, 12)
        Me.PropertyGridSetting.Name = "PropertyGridSetting"
        Me.PropertyGridSetting.Size = New System.Drawing.Size(410, 301)
        Me.PropertyGridSetting.TabIndex = 0
        '
        'ButtonReturn
        '
        Me.ButtonReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonReturn.Location = New System.Drawing.Point(12, 319)
        Me.ButtonReturn.Name = "ButtonReturn"
        Me.ButtonReturn.Size = New System.Drawing.Size(75, 30)
        Me.ButtonReturn.TabIndex = 1
        Me.ButtonReturn.Text = "戻る"
        Me.ButtonReturn.UseVisualStyleBackColor = True
        '
        'ButtonReStart
        '
        Me.ButtonReStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonReStart.Location = New System.Drawing.Point(93, 319)
        Me.ButtonReStart.Name = "ButtonReStart"
        Me.ButtonReStart.Size = New System.Drawing.Size(75, 30)
        Me.ButtonReStart.TabIndex = 2
        Me.ButtonReStart.Text = "再起動"
        Me.ButtonReStart.UseVisualStyleBackColor = True
        '
        'FormSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 361)
        Me.Controls.Add(Me.ButtonReStart)
        Me.Controls.Add(Me.ButtonReturn)
        Me.Controls.Add(Me.PropertyGridSetting)
        Me.Name = "FormSetting"
        Me.Text = "設定"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PropertyGridSetting As System.Windows.Forms.PropertyGrid
    Friend WithEvents ButtonReturn As System.Windows.Forms.Button
    Friend WithEvents ButtonReStart As System.Windows.Forms.Button
End Class
