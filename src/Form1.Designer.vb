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
        Me.tbSpd = New System.Windows.Forms.TextBox
        Me.tbAgl = New System.Windows.Forms.TextBox
        Me.tbCtr = New System.Windows.Forms.TextBox
        Me.tbPss = New System.Windows.Forms.TextBox
        Me.tbHea = New System.Windows.Forms.TextBox
        Me.tbSht = New System.Windows.Forms.TextBox
        Me.tbThk = New System.Windows.Forms.TextBox
        Me.cbPositions = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.butReset = New System.Windows.Forms.Button
        Me.butStart = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbSpd
        '
        Me.tbSpd.Location = New System.Drawing.Point(10, 46)
        Me.tbSpd.MaxLength = 2
        Me.tbSpd.Name = "tbSpd"
        Me.tbSpd.Size = New System.Drawing.Size(20, 20)
        Me.tbSpd.TabIndex = 0
        Me.tbSpd.Text = "75"
        '
        'tbAgl
        '
        Me.tbAgl.Location = New System.Drawing.Point(36, 46)
        Me.tbAgl.MaxLength = 2
        Me.tbAgl.Name = "tbAgl"
        Me.tbAgl.Size = New System.Drawing.Size(20, 20)
        Me.tbAgl.TabIndex = 1
        Me.tbAgl.Text = "75"
        '
        'tbCtr
        '
        Me.tbCtr.Location = New System.Drawing.Point(62, 46)
        Me.tbCtr.MaxLength = 2
        Me.tbCtr.Name = "tbCtr"
        Me.tbCtr.Size = New System.Drawing.Size(20, 20)
        Me.tbCtr.TabIndex = 2
        Me.tbCtr.Text = "75"
        '
        'tbPss
        '
        Me.tbPss.Location = New System.Drawing.Point(88, 46)
        Me.tbPss.MaxLength = 2
        Me.tbPss.Name = "tbPss"
        Me.tbPss.Size = New System.Drawing.Size(20, 20)
        Me.tbPss.TabIndex = 3
        Me.tbPss.Text = "75"
        '
        'tbHea
        '
        Me.tbHea.Location = New System.Drawing.Point(114, 46)
        Me.tbHea.MaxLength = 2
        Me.tbHea.Name = "tbHea"
        Me.tbHea.Size = New System.Drawing.Size(20, 20)
        Me.tbHea.TabIndex = 4
        Me.tbHea.Text = "75"
        '
        'tbSht
        '
        Me.tbSht.Location = New System.Drawing.Point(140, 46)
        Me.tbSht.MaxLength = 2
        Me.tbSht.Name = "tbSht"
        Me.tbSht.Size = New System.Drawing.Size(20, 20)
        Me.tbSht.TabIndex = 5
        Me.tbSht.Text = "75"
        '
        'tbThk
        '
        Me.tbThk.Location = New System.Drawing.Point(166, 46)
        Me.tbThk.MaxLength = 2
        Me.tbThk.Name = "tbThk"
        Me.tbThk.Size = New System.Drawing.Size(20, 20)
        Me.tbThk.TabIndex = 6
        Me.tbThk.Text = "75"
        '
        'cbPositions
        '
        Me.cbPositions.FormattingEnabled = True
        Me.cbPositions.Items.AddRange(New Object() {"Defender", "D/M", "Midfielder", "M/A", "Attacker"})
        Me.cbPositions.Location = New System.Drawing.Point(10, 19)
        Me.cbPositions.Name = "cbPositions"
        Me.cbPositions.Size = New System.Drawing.Size(176, 21)
        Me.cbPositions.TabIndex = 7
        Me.cbPositions.Text = "Select Position"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(95, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(95, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Label6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(95, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Label7"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(95, 118)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Label8"
        '
        'butReset
        '
        Me.butReset.Location = New System.Drawing.Point(7, 134)
        Me.butReset.Name = "butReset"
        Me.butReset.Size = New System.Drawing.Size(75, 23)
        Me.butReset.TabIndex = 16
        Me.butReset.Text = "Reset"
        Me.butReset.UseVisualStyleBackColor = True
        '
        'butStart
        '
        Me.butStart.Location = New System.Drawing.Point(111, 134)
        Me.butStart.Name = "butStart"
        Me.butStart.Size = New System.Drawing.Size(75, 23)
        Me.butStart.TabIndex = 17
        Me.butStart.Text = "Start"
        Me.butStart.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbPositions)
        Me.GroupBox1.Controls.Add(Me.butStart)
        Me.GroupBox1.Controls.Add(Me.tbSpd)
        Me.GroupBox1.Controls.Add(Me.butReset)
        Me.GroupBox1.Controls.Add(Me.tbAgl)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.tbCtr)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.tbPss)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.tbHea)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.tbSht)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.tbThk)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 162)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(196, 165)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Form1"
        Me.Text = "Positional Rater"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbAgl As System.Windows.Forms.TextBox
    Friend WithEvents tbCtr As System.Windows.Forms.TextBox
    Friend WithEvents tbPss As System.Windows.Forms.TextBox
    Friend WithEvents tbHea As System.Windows.Forms.TextBox
    Friend WithEvents tbSht As System.Windows.Forms.TextBox
    Friend WithEvents tbThk As System.Windows.Forms.TextBox
    Friend WithEvents cbPositions As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents butReset As System.Windows.Forms.Button
    Friend WithEvents butStart As System.Windows.Forms.Button
    Friend WithEvents tbSpd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
