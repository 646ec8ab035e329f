<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(290, 13)
        Me.Label3.TabIndex = 87
        Me.Label3.Text = "Sample Size Analysis Program, version 6.0, August 20, 2020"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(571, 30)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(199, 20)
        Me.TextBox2.TabIndex = 86
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(628, 5)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(68, 23)
        Me.Button8.TabIndex = 85
        Me.Button8.Text = "Save form"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(548, 5)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 84
        Me.Button9.Text = "Print screen"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(699, 5)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(71, 23)
        Me.Button10.TabIndex = 83
        Me.Button10.Text = "Close form"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(347, 13)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "Copyright (c) 2007-2020 Contoso Labs Ltd.  All rights reserved."
        '
        'SaveFileDialog1
        '
        '
        'PrintDocument1
        '
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 81)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(586, 22)
        Me.Button1.TabIndex = 88
        Me.Button1.Text = "1a. Determine sample size by specifying a confidence interval for a population me" &
    "an."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 104)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(586, 28)
        Me.Button2.TabIndex = 89
        Me.Button2.Text = "1b. Determine confidence interval for population mean, given the sample size."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 133)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(586, 25)
        Me.Button3.TabIndex = 90
        Me.Button3.Text = "1c. Determine sample size by specifying a confidence interval for a population me" &
    "an, for fxed npsu."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 159)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(586, 21)
        Me.Button4.TabIndex = 91
        Me.Button4.Text = "2a. Determine sample size by specifying a confidence interval for a difference in" &
    " means."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(12, 181)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(586, 21)
        Me.Button5.TabIndex = 92
        Me.Button5.Text = "2b. Determine confidence interval for a difference in means, given the sample siz" &
    "e."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(12, 203)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(586, 21)
        Me.Button6.TabIndex = 93
        Me.Button6.Text = "2c. Determine sample size by specifying a confidence interval for a difference in" &
    " means, for fixed npsu."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(12, 225)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(586, 21)
        Me.Button7.TabIndex = 94
        Me.Button7.Text = "3a. Determine sample size by specifing a confidence interval for a double differen" &
    "ce in means."
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(12, 247)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(586, 21)
        Me.Button11.TabIndex = 95
        Me.Button11.Text = "3b. Determine confidence interval for a double difference in means, given the sam" &
    "ple size."
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(12, 269)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(586, 22)
        Me.Button12.TabIndex = 96
        Me.Button12.Text = "3c. Determine sample size by specifying a confidence interval for a double differ" &
    "ence in means, for fixed npsu."
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(12, 370)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(586, 21)
        Me.Button13.TabIndex = 100
        Me.Button13.Text = "4d. Determine the power function of a test about the value of a population mean, " &
    "given the sample size."
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(12, 344)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(586, 25)
        Me.Button14.TabIndex = 99
        Me.Button14.Text = "4c. Determine sample size by specifying the power of a test about the value of a " &
    "population mean, for fixed npsu."
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(12, 315)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(586, 28)
        Me.Button15.TabIndex = 98
        Me.Button15.Text = "4b. Determine the power of a test about the value of a population mean, given the" &
    " sample size."
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(12, 292)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(586, 22)
        Me.Button16.TabIndex = 97
        Me.Button16.Text = "4a. Determine sample size by specifying the power of a test about the value of a " &
    "population mean."
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(12, 392)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(586, 21)
        Me.Button17.TabIndex = 101
        Me.Button17.Text = "4e. Determine the min. det. effect for a test about the value of a pop. mean, giv" &
    "en the sample size and power."
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(12, 512)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(586, 21)
        Me.Button18.TabIndex = 106
        Me.Button18.Text = "5e. Determine the min. det. effect for a test about a difference in pop. means, g" &
    "iven the sample size and power."
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(12, 490)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(586, 21)
        Me.Button19.TabIndex = 105
        Me.Button19.Text = "5d. Determine the power function of a test about a difference in population means" &
    ", given the sample size."
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(12, 464)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(586, 25)
        Me.Button20.TabIndex = 104
        Me.Button20.Text = "5c. Determine sample size by specifying the power of a test about a diff. in pop." &
    "means, for fixed npsu."
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(12, 435)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(586, 28)
        Me.Button21.TabIndex = 103
        Me.Button21.Text = "5b. Determine the power of a test about a difference in population means, given t" &
    "he sample size."
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(12, 414)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(586, 22)
        Me.Button22.TabIndex = 102
        Me.Button22.Text = "5a. Determine sample size by specifying the power of a test about a difference in " &
    "population means."
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(12, 631)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(586, 21)
        Me.Button23.TabIndex = 111
        Me.Button23.Text = "6e. Determine the min. det. effect for a test about a double difference in pop. m" &
    "eans, given the sample size and power."
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(12, 609)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(586, 21)
        Me.Button24.TabIndex = 110
        Me.Button24.Text = "6d. Determine the power function of a test about a double difference in population" &
    " means, given the sample size."
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(12, 583)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(586, 25)
        Me.Button25.TabIndex = 109
        Me.Button25.Text = "6c. Determine sample size by specifying the power of a test about a double diff. " &
    "in pop.means, for fixed npsu."
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(12, 554)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(586, 28)
        Me.Button26.TabIndex = 108
        Me.Button26.Text = "6b. Determine the power of a test about a double difference in population means, " &
    "given the sample size."
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(12, 533)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(586, 22)
        Me.Button27.TabIndex = 107
        Me.Button27.Text = "6a. Determine sample size by specifying the power of a test about a double differe" &
    "nce in population means."
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(406, 20)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "Select the sample-size problem that you wish to analyze:"
        '
        'Form11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(779, 678)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Label4)
        Me.Name = "Form11"
        Me.Text = "Form11"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents Label1 As Label
End Class
