Namespace Spectrum
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FileName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DataN = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LineH = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Number = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.MeanT = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SampleTime = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.EndP = New System.Windows.Forms.TextBox()
        Me.StartP = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PeakS = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Diverge = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Epsilon = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PeakF = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.SampleN = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(274, -2)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(247, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "波譜分析    林大同  2022/06/28  2026/01/03"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(117, 34)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "檔名="
        '
        'FileName
        '
        Me.FileName.BackColor = System.Drawing.SystemColors.Info
        Me.FileName.Location = New System.Drawing.Point(158, 32)
        Me.FileName.Margin = New System.Windows.Forms.Padding(2)
        Me.FileName.Name = "FileName"
        Me.FileName.Size = New System.Drawing.Size(148, 23)
        Me.FileName.TabIndex = 2
        Me.FileName.Text = "test.txt"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(546, 56)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 15)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "<20000筆"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(16, 78)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(769, 157)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'DataN
        '
        Me.DataN.Location = New System.Drawing.Point(592, 32)
        Me.DataN.Margin = New System.Windows.Forms.Padding(2)
        Me.DataN.Name = "DataN"
        Me.DataN.Size = New System.Drawing.Size(65, 23)
        Me.DataN.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(540, 35)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "數據數="
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button1.Font = New System.Drawing.Font("Microsoft JhengHei UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(443, 31)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 22)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "繪製時序"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'LineH
        '
        Me.LineH.BackColor = System.Drawing.SystemColors.Info
        Me.LineH.Location = New System.Drawing.Point(376, 32)
        Me.LineH.Margin = New System.Windows.Forms.Padding(2)
        Me.LineH.Name = "LineH"
        Me.LineH.Size = New System.Drawing.Size(51, 23)
        Me.LineH.TabIndex = 12
        Me.LineH.Text = "27"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(318, 33)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 15)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "檔頭行數="
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.Location = New System.Drawing.Point(2, 34)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 15)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "1  輸入繪製時序條件"
        '
        'Number
        '
        Me.Number.Location = New System.Drawing.Point(117, 350)
        Me.Number.Margin = New System.Windows.Forms.Padding(2)
        Me.Number.Name = "Number"
        Me.Number.Size = New System.Drawing.Size(49, 23)
        Me.Number.TabIndex = 68
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(45, 352)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 15)
        Me.Label20.TabIndex = 67
        Me.Label20.Text = "分析波個數="
        '
        'MeanT
        '
        Me.MeanT.Location = New System.Drawing.Point(592, 317)
        Me.MeanT.Margin = New System.Windows.Forms.Padding(2)
        Me.MeanT.Name = "MeanT"
        Me.MeanT.Size = New System.Drawing.Size(39, 23)
        Me.MeanT.TabIndex = 66
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(542, 317)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 15)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "Tmean="
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(329, 295)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 15)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "分析結果"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button3.Location = New System.Drawing.Point(327, 349)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(72, 22)
        Me.Button3.TabIndex = 49
        Me.Button3.Text = "重新輸入"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button2.Font = New System.Drawing.Font("Microsoft JhengHei UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(252, 352)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(58, 22)
        Me.Button2.TabIndex = 48
        Me.Button2.Text = "分析"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'SampleTime
        '
        Me.SampleTime.BackColor = System.Drawing.SystemColors.Info
        Me.SampleTime.Location = New System.Drawing.Point(430, 265)
        Me.SampleTime.Margin = New System.Windows.Forms.Padding(2)
        Me.SampleTime.Name = "SampleTime"
        Me.SampleTime.Size = New System.Drawing.Size(41, 23)
        Me.SampleTime.TabIndex = 47
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(347, 265)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 15)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "採樣時間(秒)="
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(227, 267)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 15)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "取樣終點="
        '
        'EndP
        '
        Me.EndP.BackColor = System.Drawing.SystemColors.Info
        Me.EndP.Location = New System.Drawing.Point(290, 264)
        Me.EndP.Margin = New System.Windows.Forms.Padding(2)
        Me.EndP.Name = "EndP"
        Me.EndP.Size = New System.Drawing.Size(55, 23)
        Me.EndP.TabIndex = 44
        '
        'StartP
        '
        Me.StartP.BackColor = System.Drawing.SystemColors.Info
        Me.StartP.Location = New System.Drawing.Point(177, 265)
        Me.StartP.Margin = New System.Windows.Forms.Padding(2)
        Me.StartP.Name = "StartP"
        Me.StartP.Size = New System.Drawing.Size(48, 23)
        Me.StartP.TabIndex = 43
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(112, 267)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 15)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "取樣起點="
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(24, 269)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 15)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "2  輸入分析條件"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(24, 324)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 15)
        Me.Label22.TabIndex = 71
        Me.Label22.Text = "最大密度Speak="
        '
        'PeakS
        '
        Me.PeakS.Location = New System.Drawing.Point(117, 320)
        Me.PeakS.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakS.Name = "PeakS"
        Me.PeakS.Size = New System.Drawing.Size(49, 23)
        Me.PeakS.TabIndex = 72
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(312, 322)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(47, 15)
        Me.Label23.TabIndex = 73
        Me.Label23.Text = "分散σ="
        '
        'Diverge
        '
        Me.Diverge.Location = New System.Drawing.Point(364, 317)
        Me.Diverge.Margin = New System.Windows.Forms.Padding(2)
        Me.Diverge.Name = "Diverge"
        Me.Diverge.Size = New System.Drawing.Size(49, 23)
        Me.Diverge.TabIndex = 74
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(415, 320)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 15)
        Me.Label24.TabIndex = 75
        Me.Label24.Text = "頻寬參數ε="
        '
        'Epsilon
        '
        Me.Epsilon.Location = New System.Drawing.Point(479, 317)
        Me.Epsilon.Margin = New System.Windows.Forms.Padding(2)
        Me.Epsilon.Name = "Epsilon"
        Me.Epsilon.Size = New System.Drawing.Size(62, 23)
        Me.Epsilon.TabIndex = 76
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(168, 323)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(96, 15)
        Me.Label25.TabIndex = 77
        Me.Label25.Text = "最大頻率fpeak="
        '
        'PeakF
        '
        Me.PeakF.Location = New System.Drawing.Point(262, 320)
        Me.PeakF.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakF.Name = "PeakF"
        Me.PeakF.Size = New System.Drawing.Size(48, 23)
        Me.PeakF.TabIndex = 78
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(473, 267)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 15)
        Me.Label27.TabIndex = 80
        Me.Label27.Text = "頻譜分析個數="
        '
        'SampleN
        '
        Me.SampleN.BackColor = System.Drawing.SystemColors.Info
        Me.SampleN.Location = New System.Drawing.Point(553, 264)
        Me.SampleN.Margin = New System.Windows.Forms.Padding(2)
        Me.SampleN.Name = "SampleN"
        Me.SampleN.Size = New System.Drawing.Size(38, 23)
        Me.SampleN.TabIndex = 81
        Me.SampleN.Text = "1024"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(595, 267)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 15)
        Me.Label30.TabIndex = 86
        Me.Label30.Text = "<4096"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 434)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.SampleN)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.PeakF)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Epsilon)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Diverge)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.PeakS)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Number)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.MeanT)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.SampleTime)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.EndP)
        Me.Controls.Add(Me.StartP)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.DataN)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LineH)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.FileName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents FileName As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents DataN As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents LineH As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Number As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents MeanT As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents SampleTime As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents EndP As TextBox
    Friend WithEvents StartP As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents PeakS As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Diverge As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Epsilon As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents PeakF As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents SampleN As TextBox
    Friend WithEvents Label30 As Label
End Class
End Namespace
