<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6))
        ListView2 = New ListView()
        ListView1 = New ListView()
        Label2 = New Label()
        Button2 = New Button()
        Button1 = New Button()
        Label1 = New Label()
        SuspendLayout()
        ' 
        ' ListView2
        ' 
        ListView2.Font = New Font("游ゴシック", 9.75F, FontStyle.Bold, GraphicsUnit.Point)
        ListView2.Location = New Point(17, 51)
        ListView2.Name = "ListView2"
        ListView2.Size = New Size(510, 71)
        ListView2.TabIndex = 18
        ListView2.UseCompatibleStateImageBehavior = False
        ' 
        ' ListView1
        ' 
        ListView1.Font = New Font("游ゴシック", 9.75F, FontStyle.Bold, GraphicsUnit.Point)
        ListView1.GridLines = True
        ListView1.Location = New Point(17, 128)
        ListView1.Name = "ListView1"
        ListView1.Size = New Size(766, 261)
        ListView1.TabIndex = 17
        ListView1.UseCompatibleStateImageBehavior = False
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("游ゴシック", 9F, FontStyle.Bold, GraphicsUnit.Point)
        Label2.Location = New Point(593, 51)
        Label2.Name = "Label2"
        Label2.Size = New Size(45, 16)
        Label2.TabIndex = 16
        Label2.Text = "Label2"
        ' 
        ' Button2
        ' 
        Button2.BackColor = Color.FromArgb(CByte(128), CByte(128), CByte(255))
        Button2.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button2.Location = New Point(497, 403)
        Button2.Name = "Button2"
        Button2.Size = New Size(107, 36)
        Button2.TabIndex = 15
        Button2.Text = "終了"
        Button2.UseVisualStyleBackColor = False
        ' 
        ' Button1
        ' 
        Button1.BackColor = Color.Lime
        Button1.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button1.Location = New Point(128, 403)
        Button1.Name = "Button1"
        Button1.Size = New Size(176, 39)
        Button1.TabIndex = 14
        Button1.Text = "メニューに戻る"
        Button1.UseVisualStyleBackColor = False
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("游ゴシック", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label1.Location = New Point(177, 8)
        Label1.Name = "Label1"
        Label1.Size = New Size(278, 31)
        Label1.TabIndex = 13
        Label1.Text = "割合の計算の成績記録表"
        ' 
        ' Form6
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ClientSize = New Size(800, 450)
        Controls.Add(ListView2)
        Controls.Add(ListView1)
        Controls.Add(Label2)
        Controls.Add(Button2)
        Controls.Add(Button1)
        Controls.Add(Label1)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "Form6"
        StartPosition = FormStartPosition.CenterScreen
        Text = "ALVETEC Ver.5.0 (c) t.Sato"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ListView2 As ListView
    Friend WithEvents ListView1 As ListView
    Friend WithEvents Label2 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label
End Class
