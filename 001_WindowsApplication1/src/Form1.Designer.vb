<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Base1 = New System.Windows.Forms.ComboBox()
        Me.Num1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Result1 = New System.Windows.Forms.TextBox()
        Me.Change1 = New System.Windows.Forms.Button()
        Me.Ans1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Base1
        '
        Me.Base1.BackColor = System.Drawing.Color.Cyan
        Me.Base1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Base1.FormattingEnabled = True
        Me.Base1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Base1.Items.AddRange(New Object() {"2", "8", "16"})
        Me.Base1.Location = New System.Drawing.Point(171, 27)
        Me.Base1.Name = "Base1"
        Me.Base1.Size = New System.Drawing.Size(47, 23)
        Me.Base1.TabIndex = 0
        '
        'Num1
        '
        Me.Num1.BackColor = System.Drawing.Color.Cyan
        Me.Num1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Num1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Num1.Location = New System.Drawing.Point(35, 28)
        Me.Num1.Name = "Num1"
        Me.Num1.Size = New System.Drawing.Size(117, 22)
        Me.Num1.TabIndex = 1
        Me.Num1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(206, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "10進数に変換したい数・その基数"
        '
        'Result1
        '
        Me.Result1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Result1.ForeColor = System.Drawing.Color.Blue
        Me.Result1.Location = New System.Drawing.Point(12, 77)
        Me.Result1.Multiline = True
        Me.Result1.Name = "Result1"
        Me.Result1.Size = New System.Drawing.Size(591, 194)
        Me.Result1.TabIndex = 3
        '
        'Change1
        '
        Me.Change1.Location = New System.Drawing.Point(242, 23)
        Me.Change1.Name = "Change1"
        Me.Change1.Size = New System.Drawing.Size(90, 33)
        Me.Change1.TabIndex = 4
        Me.Change1.Text = "10進数に変換"
        Me.Change1.UseVisualStyleBackColor = True
        '
        'Ans1
        '
        Me.Ans1.BackColor = System.Drawing.Color.White
        Me.Ans1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ans1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ans1.ForeColor = System.Drawing.Color.Red
        Me.Ans1.Location = New System.Drawing.Point(420, 29)
        Me.Ans1.Name = "Ans1"
        Me.Ans1.Size = New System.Drawing.Size(155, 21)
        Me.Ans1.TabIndex = 5
        Me.Ans1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(430, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "変換後の10進数"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "変換過程"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 281)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ans1)
        Me.Controls.Add(Me.Change1)
        Me.Controls.Add(Me.Result1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Num1)
        Me.Controls.Add(Me.Base1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "２･８・16進数を10進数に変換しよう"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Base1 As System.Windows.Forms.ComboBox
    Friend WithEvents Num1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Result1 As System.Windows.Forms.TextBox
    Friend WithEvents Change1 As System.Windows.Forms.Button
    Friend WithEvents Ans1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
