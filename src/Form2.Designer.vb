<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.nudDelay = New System.Windows.Forms.NumericUpDown()
        Me.lDelay = New System.Windows.Forms.Label()
        Me.lNoteDuration = New System.Windows.Forms.Label()
        Me.nudNoteDuration = New System.Windows.Forms.NumericUpDown()
        Me.lRoot1 = New System.Windows.Forms.Label()
        Me.nudRoot1 = New System.Windows.Forms.NumericUpDown()
        Me.lRoot2 = New System.Windows.Forms.Label()
        Me.nudRoot2 = New System.Windows.Forms.NumericUpDown()
        Me.lRoot = New System.Windows.Forms.Label()
        Me.nudRoot = New System.Windows.Forms.NumericUpDown()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lPatch = New System.Windows.Forms.Label()
        Me.nudPatch = New System.Windows.Forms.NumericUpDown()
        Me.lVelocity = New System.Windows.Forms.Label()
        Me.nudVelocity = New System.Windows.Forms.NumericUpDown()
        Me.lChannel = New System.Windows.Forms.Label()
        Me.nudChannel = New System.Windows.Forms.NumericUpDown()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNoteDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRoot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRoot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVelocity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nudDelay
        '
        Me.nudDelay.DecimalPlaces = 2
        Me.nudDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nudDelay.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.nudDelay.Location = New System.Drawing.Point(88, 25)
        Me.nudDelay.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudDelay.Name = "nudDelay"
        Me.nudDelay.Size = New System.Drawing.Size(67, 20)
        Me.nudDelay.TabIndex = 1
        Me.nudDelay.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'lDelay
        '
        Me.lDelay.AutoSize = True
        Me.lDelay.Enabled = False
        Me.lDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lDelay.Location = New System.Drawing.Point(16, 10)
        Me.lDelay.Name = "lDelay"
        Me.lDelay.Size = New System.Drawing.Size(139, 13)
        Me.lDelay.TabIndex = 0
        Me.lDelay.Text = "Delay between notes (sec): "
        '
        'lNoteDuration
        '
        Me.lNoteDuration.AutoSize = True
        Me.lNoteDuration.Enabled = False
        Me.lNoteDuration.Location = New System.Drawing.Point(16, 50)
        Me.lNoteDuration.Name = "lNoteDuration"
        Me.lNoteDuration.Size = New System.Drawing.Size(103, 13)
        Me.lNoteDuration.TabIndex = 2
        Me.lNoteDuration.Text = "Note duration (sec): "
        '
        'nudNoteDuration
        '
        Me.nudNoteDuration.DecimalPlaces = 2
        Me.nudNoteDuration.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.nudNoteDuration.Location = New System.Drawing.Point(88, 65)
        Me.nudNoteDuration.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudNoteDuration.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.nudNoteDuration.Name = "nudNoteDuration"
        Me.nudNoteDuration.Size = New System.Drawing.Size(67, 20)
        Me.nudNoteDuration.TabIndex = 3
        Me.nudNoteDuration.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'lRoot1
        '
        Me.lRoot1.AutoSize = True
        Me.lRoot1.Enabled = False
        Me.lRoot1.Location = New System.Drawing.Point(16, 90)
        Me.lRoot1.Name = "lRoot1"
        Me.lRoot1.Size = New System.Drawing.Size(125, 13)
        Me.lRoot1.TabIndex = 4
        Me.lRoot1.Text = "Lowest root for guessing:"
        '
        'nudRoot1
        '
        Me.nudRoot1.Location = New System.Drawing.Point(88, 105)
        Me.nudRoot1.Maximum = New Decimal(New Integer() {84, 0, 0, 0})
        Me.nudRoot1.Minimum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.nudRoot1.Name = "nudRoot1"
        Me.nudRoot1.Size = New System.Drawing.Size(67, 20)
        Me.nudRoot1.TabIndex = 5
        Me.nudRoot1.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'lRoot2
        '
        Me.lRoot2.AutoSize = True
        Me.lRoot2.Enabled = False
        Me.lRoot2.Location = New System.Drawing.Point(16, 130)
        Me.lRoot2.Name = "lRoot2"
        Me.lRoot2.Size = New System.Drawing.Size(127, 13)
        Me.lRoot2.TabIndex = 6
        Me.lRoot2.Text = "Highest root for guessing:"
        '
        'nudRoot2
        '
        Me.nudRoot2.Location = New System.Drawing.Point(88, 145)
        Me.nudRoot2.Maximum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.nudRoot2.Minimum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.nudRoot2.Name = "nudRoot2"
        Me.nudRoot2.Size = New System.Drawing.Size(67, 20)
        Me.nudRoot2.TabIndex = 7
        Me.nudRoot2.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'lRoot
        '
        Me.lRoot.AutoSize = True
        Me.lRoot.Enabled = False
        Me.lRoot.Location = New System.Drawing.Point(16, 170)
        Me.lRoot.Name = "lRoot"
        Me.lRoot.Size = New System.Drawing.Size(177, 13)
        Me.lRoot.TabIndex = 8
        Me.lRoot.Text = "Root when playing intervals/chords:"
        '
        'nudRoot
        '
        Me.nudRoot.Location = New System.Drawing.Point(88, 185)
        Me.nudRoot.Maximum = New Decimal(New Integer() {84, 0, 0, 0})
        Me.nudRoot.Minimum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.nudRoot.Name = "nudRoot"
        Me.nudRoot.Size = New System.Drawing.Size(67, 20)
        Me.nudRoot.TabIndex = 9
        Me.nudRoot.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(130, 351)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lPatch
        '
        Me.lPatch.AutoSize = True
        Me.lPatch.Enabled = False
        Me.lPatch.Location = New System.Drawing.Point(16, 210)
        Me.lPatch.Name = "lPatch"
        Me.lPatch.Size = New System.Drawing.Size(41, 13)
        Me.lPatch.TabIndex = 10
        Me.lPatch.Text = "Patch: "
        '
        'nudPatch
        '
        Me.nudPatch.Location = New System.Drawing.Point(88, 225)
        Me.nudPatch.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.nudPatch.Name = "nudPatch"
        Me.nudPatch.Size = New System.Drawing.Size(67, 20)
        Me.nudPatch.TabIndex = 11
        '
        'lVelocity
        '
        Me.lVelocity.AutoSize = True
        Me.lVelocity.Enabled = False
        Me.lVelocity.Location = New System.Drawing.Point(16, 250)
        Me.lVelocity.Name = "lVelocity"
        Me.lVelocity.Size = New System.Drawing.Size(93, 13)
        Me.lVelocity.TabIndex = 12
        Me.lVelocity.Text = "Velocity (volume): "
        '
        'nudVelocity
        '
        Me.nudVelocity.Location = New System.Drawing.Point(88, 265)
        Me.nudVelocity.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.nudVelocity.Name = "nudVelocity"
        Me.nudVelocity.Size = New System.Drawing.Size(67, 20)
        Me.nudVelocity.TabIndex = 13
        Me.nudVelocity.Value = New Decimal(New Integer() {127, 0, 0, 0})
        '
        'lChannel
        '
        Me.lChannel.AutoSize = True
        Me.lChannel.Enabled = False
        Me.lChannel.Location = New System.Drawing.Point(16, 290)
        Me.lChannel.Name = "lChannel"
        Me.lChannel.Size = New System.Drawing.Size(52, 13)
        Me.lChannel.TabIndex = 14
        Me.lChannel.Text = "Channel: "
        '
        'nudChannel
        '
        Me.nudChannel.Location = New System.Drawing.Point(88, 305)
        Me.nudChannel.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudChannel.Name = "nudChannel"
        Me.nudChannel.Size = New System.Drawing.Size(67, 20)
        Me.nudChannel.TabIndex = 15
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(211, 351)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(290, 377)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.nudChannel)
        Me.Controls.Add(Me.lChannel)
        Me.Controls.Add(Me.nudVelocity)
        Me.Controls.Add(Me.lVelocity)
        Me.Controls.Add(Me.nudPatch)
        Me.Controls.Add(Me.lPatch)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.nudRoot)
        Me.Controls.Add(Me.lRoot)
        Me.Controls.Add(Me.nudRoot2)
        Me.Controls.Add(Me.lRoot2)
        Me.Controls.Add(Me.nudRoot1)
        Me.Controls.Add(Me.lRoot1)
        Me.Controls.Add(Me.nudNoteDuration)
        Me.Controls.Add(Me.lNoteDuration)
        Me.Controls.Add(Me.lDelay)
        Me.Controls.Add(Me.nudDelay)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Name = "Form2"
        Me.Text = "Selections"
        CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNoteDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRoot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRoot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVelocity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents nudDelay As NumericUpDown
    Friend WithEvents lDelay As Label
    Friend WithEvents lNoteDuration As Label
    Friend WithEvents nudNoteDuration As NumericUpDown
    Friend WithEvents lRoot1 As Label
    Friend WithEvents nudRoot1 As NumericUpDown
    Friend WithEvents lRoot2 As Label
    Friend WithEvents nudRoot2 As NumericUpDown
    Friend WithEvents lRoot As Label
    Friend WithEvents nudRoot As NumericUpDown
    Friend WithEvents btnClose As Button
    Friend WithEvents lPatch As Label
    Friend WithEvents nudPatch As NumericUpDown
    Friend WithEvents lVelocity As Label
    Friend WithEvents nudVelocity As NumericUpDown
    Friend WithEvents lChannel As Label
    Friend WithEvents nudChannel As NumericUpDown
    Friend WithEvents btnCancel As Button
End Class
