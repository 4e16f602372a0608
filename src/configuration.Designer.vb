<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class configuration
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox_To = New System.Windows.Forms.TextBox
        Me.TextBox_From = New System.Windows.Forms.TextBox
        Me.TextBox_SMTP = New System.Windows.Forms.TextBox
        Me.Button_save_config = New System.Windows.Forms.Button
        Me.Button_cancel_config = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox_Port = New System.Windows.Forms.TextBox
        Me.TextBox_Timeout = New System.Windows.Forms.TextBox
        Me.TextBox_ID = New System.Windows.Forms.TextBox
        Me.TextBox_Pass = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox_SSL = New System.Windows.Forms.CheckBox
        Me.CheckBox_Auth = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "SMTP:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "From:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 12)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "To:"
        '
        'TextBox_To
        '
        Me.TextBox_To.Location = New System.Drawing.Point(96, 24)
        Me.TextBox_To.Name = "TextBox_To"
        Me.TextBox_To.Size = New System.Drawing.Size(290, 19)
        Me.TextBox_To.TabIndex = 0
        '
        'TextBox_From
        '
        Me.TextBox_From.Location = New System.Drawing.Point(96, 49)
        Me.TextBox_From.Name = "TextBox_From"
        Me.TextBox_From.Size = New System.Drawing.Size(290, 19)
        Me.TextBox_From.TabIndex = 1
        '
        'TextBox_SMTP
        '
        Me.TextBox_SMTP.Location = New System.Drawing.Point(96, 75)
        Me.TextBox_SMTP.Name = "TextBox_SMTP"
        Me.TextBox_SMTP.Size = New System.Drawing.Size(290, 19)
        Me.TextBox_SMTP.TabIndex = 2
        '
        'Button_save_config
        '
        Me.Button_save_config.Location = New System.Drawing.Point(61, 286)
        Me.Button_save_config.Name = "Button_save_config"
        Me.Button_save_config.Size = New System.Drawing.Size(75, 23)
        Me.Button_save_config.TabIndex = 9
        Me.Button_save_config.Text = "設定を保存"
        Me.Button_save_config.UseVisualStyleBackColor = True
        '
        'Button_cancel_config
        '
        Me.Button_cancel_config.Location = New System.Drawing.Point(286, 286)
        Me.Button_cancel_config.Name = "Button_cancel_config"
        Me.Button_cancel_config.Size = New System.Drawing.Size(75, 23)
        Me.Button_cancel_config.TabIndex = 10
        Me.Button_cancel_config.Text = "キャンセル"
        Me.Button_cancel_config.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(208, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "ここより下は、必要時のみ設定してください。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "SMTP Port:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 12)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "SMTP Timeout:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 190)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 12)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "SMTP SSL:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 213)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 12)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "SMTP認証:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 237)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 12)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "SMTP ID:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 262)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 12)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "SMTP Pass:"
        '
        'TextBox_Port
        '
        Me.TextBox_Port.Location = New System.Drawing.Point(96, 140)
        Me.TextBox_Port.Name = "TextBox_Port"
        Me.TextBox_Port.Size = New System.Drawing.Size(131, 19)
        Me.TextBox_Port.TabIndex = 3
        Me.TextBox_Port.Text = "25"
        '
        'TextBox_Timeout
        '
        Me.TextBox_Timeout.Location = New System.Drawing.Point(96, 163)
        Me.TextBox_Timeout.Name = "TextBox_Timeout"
        Me.TextBox_Timeout.Size = New System.Drawing.Size(131, 19)
        Me.TextBox_Timeout.TabIndex = 4
        Me.TextBox_Timeout.Text = "5000"
        '
        'TextBox_ID
        '
        Me.TextBox_ID.Location = New System.Drawing.Point(96, 234)
        Me.TextBox_ID.Name = "TextBox_ID"
        Me.TextBox_ID.Size = New System.Drawing.Size(290, 19)
        Me.TextBox_ID.TabIndex = 7
        '
        'TextBox_Pass
        '
        Me.TextBox_Pass.Location = New System.Drawing.Point(96, 259)
        Me.TextBox_Pass.Name = "TextBox_Pass"
        Me.TextBox_Pass.Size = New System.Drawing.Size(290, 19)
        Me.TextBox_Pass.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(233, 143)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 12)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "25, 587など"
        '
        'CheckBox_SSL
        '
        Me.CheckBox_SSL.AutoSize = True
        Me.CheckBox_SSL.Location = New System.Drawing.Point(96, 189)
        Me.CheckBox_SSL.Name = "CheckBox_SSL"
        Me.CheckBox_SSL.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_SSL.TabIndex = 5
        Me.CheckBox_SSL.UseVisualStyleBackColor = True
        '
        'CheckBox_Auth
        '
        Me.CheckBox_Auth.AutoSize = True
        Me.CheckBox_Auth.Location = New System.Drawing.Point(96, 212)
        Me.CheckBox_Auth.Name = "CheckBox_Auth"
        Me.CheckBox_Auth.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_Auth.TabIndex = 6
        Me.CheckBox_Auth.UseVisualStyleBackColor = True
        '
        'configuration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 333)
        Me.Controls.Add(Me.CheckBox_Auth)
        Me.Controls.Add(Me.CheckBox_SSL)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox_Pass)
        Me.Controls.Add(Me.TextBox_ID)
        Me.Controls.Add(Me.TextBox_Timeout)
        Me.Controls.Add(Me.TextBox_Port)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button_cancel_config)
        Me.Controls.Add(Me.Button_save_config)
        Me.Controls.Add(Me.TextBox_SMTP)
        Me.Controls.Add(Me.TextBox_From)
        Me.Controls.Add(Me.TextBox_To)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "configuration"
        Me.Text = "configuration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_To As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_From As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SMTP As System.Windows.Forms.TextBox
    Friend WithEvents Button_save_config As System.Windows.Forms.Button
    Friend WithEvents Button_cancel_config As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Port As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Timeout As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_ID As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Pass As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_SSL As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Auth As System.Windows.Forms.CheckBox
End Class
