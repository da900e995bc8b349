Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtA As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtK As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtN As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMod As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdJikou As System.Windows.Forms.Button
    Friend WithEvents cmdEnd As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtA = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtK = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtN = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMod = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdJikou = New System.Windows.Forms.Button
        Me.cmdEnd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(126, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "剰余計算1"
        '
        'txtA
        '
        Me.txtA.Location = New System.Drawing.Point(91, 64)
        Me.txtA.Name = "txtA"
        Me.txtA.Size = New System.Drawing.Size(235, 19)
        Me.txtA.TabIndex = 2
        Me.txtA.Text = ""
        Me.txtA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(57, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Ａ"
        '
        'txtK
        '
        Me.txtK.Location = New System.Drawing.Point(91, 96)
        Me.txtK.Name = "txtK"
        Me.txtK.Size = New System.Drawing.Size(235, 19)
        Me.txtK.TabIndex = 3
        Me.txtK.Text = ""
        Me.txtK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(57, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 19)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "K"
        '
        'txtN
        '
        Me.txtN.Location = New System.Drawing.Point(91, 32)
        Me.txtN.Name = "txtN"
        Me.txtN.Size = New System.Drawing.Size(235, 19)
        Me.txtN.TabIndex = 1
        Me.txtN.Text = ""
        Me.txtN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(57, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 18)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "N"
        '
        'txtMod
        '
        Me.txtMod.Location = New System.Drawing.Point(91, 128)
        Me.txtMod.Name = "txtMod"
        Me.txtMod.Size = New System.Drawing.Size(235, 19)
        Me.txtMod.TabIndex = 10
        Me.txtMod.Text = ""
        Me.txtMod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(23, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 24)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "MOD(A^K,N)"
        '
        'cmdJikou
        '
        Me.cmdJikou.Location = New System.Drawing.Point(166, 166)
        Me.cmdJikou.Name = "cmdJikou"
        Me.cmdJikou.Size = New System.Drawing.Size(68, 32)
        Me.cmdJikou.TabIndex = 4
        Me.cmdJikou.Text = "実行"
        '
        'cmdEnd
        '
        Me.cmdEnd.Location = New System.Drawing.Point(257, 166)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(69, 32)
        Me.cmdEnd.TabIndex = 5
        Me.cmdEnd.Text = "終了"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(342, 217)
        Me.Controls.Add(Me.cmdEnd)
        Me.Controls.Add(Me.cmdJikou)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtMod)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtN)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtK)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtA)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

End Class
