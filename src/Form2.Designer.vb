<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form2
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
        TextBox1 = New TextBox()
        Label2 = New Label()
        TextBox3 = New TextBox()
        Button1 = New Button()
        Label3 = New Label()
        TextBox2 = New TextBox()
        Button2 = New Button()
        Label4 = New Label()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Label1.Location = New Point(28, 28)
        Label1.Name = "Label1"
        Label1.Size = New Size(50, 25)
        Label1.TabIndex = 6
        Label1.Text = "番号"
        ' 
        ' TextBox1
        ' 
        TextBox1.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        TextBox1.Location = New Point(84, 24)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(80, 32)
        TextBox1.TabIndex = 0
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Label2.Location = New Point(188, 28)
        Label2.Name = "Label2"
        Label2.Size = New Size(50, 25)
        Label2.TabIndex = 7
        Label2.Text = "氏名"
        ' 
        ' TextBox3
        ' 
        TextBox3.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        TextBox3.Location = New Point(244, 24)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New Size(160, 32)
        TextBox3.TabIndex = 1
        ' 
        ' Button1
        ' 
        Button1.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Button1.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button1.Location = New Point(430, 22)
        Button1.Name = "Button1"
        Button1.Size = New Size(140, 36)
        Button1.TabIndex = 2
        Button1.Text = "はじめる"
        Button1.UseVisualStyleBackColor = False
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Label3.Location = New Point(28, 96)
        Label3.Name = "Label3"
        Label3.Size = New Size(300, 25)
        Label3.TabIndex = 8
        Label3.Text = "はじめるをクリックしてください"
        ' 
        ' TextBox2
        ' 
        TextBox2.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        TextBox2.Location = New Point(28, 150)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New Size(160, 32)
        TextBox2.TabIndex = 3
        ' 
        ' Button2
        ' 
        Button2.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        Button2.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Button2.Location = New Point(210, 148)
        Button2.Name = "Button2"
        Button2.Size = New Size(160, 36)
        Button2.TabIndex = 4
        Button2.Text = "答え合わせ"
        Button2.UseVisualStyleBackColor = False
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Font = New Font("游ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Label4.Location = New Point(28, 214)
        Label4.Name = "Label4"
        Label4.Size = New Size(200, 25)
        Label4.TabIndex = 9
        Label4.Text = ""
        ' 
        ' Form2
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ClientSize = New Size(640, 270)
        Controls.Add(Label4)
        Controls.Add(Button2)
        Controls.Add(TextBox2)
        Controls.Add(Label3)
        Controls.Add(Button1)
        Controls.Add(TextBox3)
        Controls.Add(Label2)
        Controls.Add(TextBox1)
        Controls.Add(Label1)
        Name = "Form2"
        StartPosition = FormStartPosition.CenterScreen
        Text = "ALVETEC Ver.5.0 (c) t.Sato"
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label4 As Label
End Class
