<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Label1 = New Label()
        Button1 = New Button()
        Button2 = New Button()
        Button3 = New Button()
        Button4 = New Button()
        Button5 = New Button()
        Button6 = New Button()
        Button7 = New Button()
        Button8 = New Button()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Label1.Location = New Point(37, 36)
        Label1.Name = "Label1"
        Label1.Size = New Size(333, 25)
        Label1.TabIndex = 8
        Label1.Text = "次の問題をクリックしてください"
        ' 
        ' Button1
        ' 
        Button1.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Button1.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button1.Location = New Point(49, 82)
        Button1.Name = "Button1"
        Button1.Size = New Size(321, 31)
        Button1.TabIndex = 0
        Button1.Text = "1 割合の計算"
        Button1.TextAlign = ContentAlignment.MiddleLeft
        Button1.UseVisualStyleBackColor = False
        ' 
        ' Button2
        ' 
        Button2.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        Button2.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button2.Location = New Point(49, 132)
        Button2.Name = "Button2"
        Button2.Size = New Size(321, 31)
        Button2.TabIndex = 1
        Button2.Text = "2 百分率から長さの計算"
        Button2.TextAlign = ContentAlignment.MiddleLeft
        Button2.UseVisualStyleBackColor = False
        ' 
        ' Button3
        ' 
        Button3.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(255))
        Button3.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button3.Location = New Point(49, 182)
        Button3.Name = "Button3"
        Button3.Size = New Size(321, 31)
        Button3.TabIndex = 2
        Button3.Text = "3 割引によるねだんの計算"
        Button3.TextAlign = ContentAlignment.MiddleLeft
        Button3.UseVisualStyleBackColor = False
        ' 
        ' Button4
        ' 
        Button4.BackColor = Color.FromArgb(CByte(192), CByte(192), CByte(255))
        Button4.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button4.Location = New Point(49, 232)
        Button4.Name = "Button4"
        Button4.Size = New Size(321, 31)
        Button4.TabIndex = 3
        Button4.Text = "4 割合から全体の計算"
        Button4.TextAlign = ContentAlignment.MiddleLeft
        Button4.UseVisualStyleBackColor = False
        ' 
        ' Button5
        ' 
        Button5.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        Button5.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button5.Location = New Point(49, 282)
        Button5.Name = "Button5"
        Button5.Size = New Size(321, 31)
        Button5.TabIndex = 4
        Button5.Text = "5 増量計算"
        Button5.TextAlign = ContentAlignment.MiddleLeft
        Button5.UseVisualStyleBackColor = False
        ' 
        ' Button6
        ' 
        Button6.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(255))
        Button6.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button6.Location = New Point(49, 332)
        Button6.Name = "Button6"
        Button6.Size = New Size(321, 31)
        Button6.TabIndex = 5
        Button6.Text = "6 増量前の量計算"
        Button6.TextAlign = ContentAlignment.MiddleLeft
        Button6.UseVisualStyleBackColor = False
        ' 
        ' Button7
        ' 
        Button7.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        Button7.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button7.Location = New Point(49, 392)
        Button7.Name = "Button7"
        Button7.Size = New Size(150, 36)
        Button7.TabIndex = 6
        Button7.Text = "成績記録"
        Button7.UseVisualStyleBackColor = False
        ' 
        ' Button8
        ' 
        Button8.BackColor = Color.FromArgb(CByte(128), CByte(128), CByte(255))
        Button8.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button8.Location = New Point(220, 392)
        Button8.Name = "Button8"
        Button8.Size = New Size(150, 36)
        Button8.TabIndex = 7
        Button8.Text = "終了"
        Button8.UseVisualStyleBackColor = False
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        ClientSize = New Size(416, 454)
        Controls.Add(Button8)
        Controls.Add(Button7)
        Controls.Add(Button6)
        Controls.Add(Button5)
        Controls.Add(Button4)
        Controls.Add(Button3)
        Controls.Add(Button2)
        Controls.Add(Button1)
        Controls.Add(Label1)
        Name = "Form1"
        StartPosition = FormStartPosition.CenterScreen
        Text = "ALVETEC Ver.5.0 (c) t.Sato"
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
End Class
