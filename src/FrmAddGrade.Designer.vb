<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddGrade
    Inherits System.Windows.Forms.Form

    'Form override dispose to clean up the component list.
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
        Me.TxtIncrement = New System.Windows.Forms.TextBox()
        Me.BtnAddGrade = New System.Windows.Forms.Button()
        Me.RdbA = New System.Windows.Forms.RadioButton()
        Me.RdbB = New System.Windows.Forms.RadioButton()
        Me.RdbC = New System.Windows.Forms.RadioButton()
        Me.RdbD = New System.Windows.Forms.RadioButton()
        Me.RdbE = New System.Windows.Forms.RadioButton()
        Me.PbPercentage = New System.Windows.Forms.ProgressBar()
        Me.ListHighGrade = New System.Windows.Forms.ListBox()
        Me.ListLowGrade = New System.Windows.Forms.ListBox()
        Me.ListGrades = New System.Windows.Forms.ListBox()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.TxtTitle = New System.Windows.Forms.TextBox()
        Me.LblPlaceholder = New System.Windows.Forms.Label()
        Me.BtnScnSht = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TxtIncrement
        '
        Me.TxtIncrement.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtIncrement.Enabled = False
        Me.TxtIncrement.Font = New System.Drawing.Font("Perpetua Titling MT", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIncrement.Location = New System.Drawing.Point(2, 2)
        Me.TxtIncrement.Name = "TxtIncrement"
        Me.TxtIncrement.ReadOnly = True
        Me.TxtIncrement.Size = New System.Drawing.Size(66, 42)
        Me.TxtIncrement.TabIndex = 0
        Me.TxtIncrement.Text = "1"
        Me.TxtIncrement.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnAddGrade
        '
        Me.BtnAddGrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnAddGrade.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddGrade.Location = New System.Drawing.Point(258, 201)
        Me.BtnAddGrade.Name = "BtnAddGrade"
        Me.BtnAddGrade.Size = New System.Drawing.Size(194, 63)
        Me.BtnAddGrade.TabIndex = 4
        Me.BtnAddGrade.Text = "Add Grade"
        Me.BtnAddGrade.UseVisualStyleBackColor = True
        '
        'RdbA
        '
        Me.RdbA.AutoSize = True
        Me.RdbA.BackColor = System.Drawing.Color.White
        Me.RdbA.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbA.Location = New System.Drawing.Point(223, 121)
        Me.RdbA.Name = "RdbA"
        Me.RdbA.Size = New System.Drawing.Size(52, 37)
        Me.RdbA.TabIndex = 7
        Me.RdbA.TabStop = True
        Me.RdbA.Text = "A"
        Me.RdbA.UseVisualStyleBackColor = False
        '
        'RdbB
        '
        Me.RdbB.AutoSize = True
        Me.RdbB.BackColor = System.Drawing.Color.White
        Me.RdbB.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbB.Location = New System.Drawing.Point(310, 121)
        Me.RdbB.Name = "RdbB"
        Me.RdbB.Size = New System.Drawing.Size(52, 37)
        Me.RdbB.TabIndex = 8
        Me.RdbB.TabStop = True
        Me.RdbB.Text = "B"
        Me.RdbB.UseVisualStyleBackColor = False
        '
        'RdbC
        '
        Me.RdbC.AutoSize = True
        Me.RdbC.BackColor = System.Drawing.Color.White
        Me.RdbC.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbC.Location = New System.Drawing.Point(407, 121)
        Me.RdbC.Name = "RdbC"
        Me.RdbC.Size = New System.Drawing.Size(54, 37)
        Me.RdbC.TabIndex = 9
        Me.RdbC.TabStop = True
        Me.RdbC.Text = "C"
        Me.RdbC.UseVisualStyleBackColor = False
        '
        'RdbD
        '
        Me.RdbD.AutoSize = True
        Me.RdbD.BackColor = System.Drawing.Color.White
        Me.RdbD.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbD.Location = New System.Drawing.Point(505, 121)
        Me.RdbD.Name = "RdbD"
        Me.RdbD.Size = New System.Drawing.Size(54, 37)
        Me.RdbD.TabIndex = 10
        Me.RdbD.TabStop = True
        Me.RdbD.Text = "D"
        Me.RdbD.UseVisualStyleBackColor = False
        '
        'RdbE
        '
        Me.RdbE.AutoSize = True
        Me.RdbE.BackColor = System.Drawing.Color.White
        Me.RdbE.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbE.Location = New System.Drawing.Point(589, 121)
        Me.RdbE.Name = "RdbE"
        Me.RdbE.Size = New System.Drawing.Size(52, 37)
        Me.RdbE.TabIndex = 11
        Me.RdbE.TabStop = True
        Me.RdbE.Text = "E"
        Me.RdbE.UseVisualStyleBackColor = False
        '
        'PbPercentage
        '
        Me.PbPercentage.Location = New System.Drawing.Point(401, 383)
        Me.PbPercentage.Name = "PbPercentage"
        Me.PbPercentage.Size = New System.Drawing.Size(226, 23)
        Me.PbPercentage.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PbPercentage.TabIndex = 15
        '
        'ListHighGrade
        '
        Me.ListHighGrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListHighGrade.FormattingEnabled = True
        Me.ListHighGrade.ItemHeight = 37
        Me.ListHighGrade.Location = New System.Drawing.Point(633, 374)
        Me.ListHighGrade.Name = "ListHighGrade"
        Me.ListHighGrade.Size = New System.Drawing.Size(120, 41)
        Me.ListHighGrade.TabIndex = 14
        '
        'ListLowGrade
        '
        Me.ListLowGrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListLowGrade.FormattingEnabled = True
        Me.ListLowGrade.ItemHeight = 37
        Me.ListLowGrade.Location = New System.Drawing.Point(275, 374)
        Me.ListLowGrade.Name = "ListLowGrade"
        Me.ListLowGrade.Size = New System.Drawing.Size(120, 41)
        Me.ListLowGrade.TabIndex = 13
        '
        'ListGrades
        '
        Me.ListGrades.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListGrades.FormattingEnabled = True
        Me.ListGrades.ItemHeight = 31
        Me.ListGrades.Location = New System.Drawing.Point(131, 274)
        Me.ListGrades.Name = "ListGrades"
        Me.ListGrades.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListGrades.Size = New System.Drawing.Size(107, 283)
        Me.ListGrades.TabIndex = 12
        '
        'BtnReset
        '
        Me.BtnReset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnReset.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReset.Location = New System.Drawing.Point(515, 226)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(136, 38)
        Me.BtnReset.TabIndex = 16
        Me.BtnReset.Text = "RESET"
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'TxtTitle
        '
        Me.TxtTitle.AllowDrop = True
        Me.TxtTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitle.Location = New System.Drawing.Point(199, 53)
        Me.TxtTitle.Name = "TxtTitle"
        Me.TxtTitle.Size = New System.Drawing.Size(513, 47)
        Me.TxtTitle.TabIndex = 17
        Me.TxtTitle.TabStop = False
        '
        'LblPlaceholder
        '
        Me.LblPlaceholder.AutoSize = True
        Me.LblPlaceholder.BackColor = System.Drawing.Color.White
        Me.LblPlaceholder.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlaceholder.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.LblPlaceholder.Location = New System.Drawing.Point(232, 68)
        Me.LblPlaceholder.Name = "LblPlaceholder"
        Me.LblPlaceholder.Size = New System.Drawing.Size(153, 25)
        Me.LblPlaceholder.TabIndex = 19
        Me.LblPlaceholder.Text = "Title (Optional)"
        '
        'BtnScnSht
        '
        Me.BtnScnSht.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnScnSht.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnScnSht.Location = New System.Drawing.Point(434, 519)
        Me.BtnScnSht.Name = "BtnScnSht"
        Me.BtnScnSht.Size = New System.Drawing.Size(193, 38)
        Me.BtnScnSht.TabIndex = 20
        Me.BtnScnSht.Text = "Save Screenshot"
        Me.BtnScnSht.UseVisualStyleBackColor = True
        '
        'FrmAddGrade
        '
        Me.AcceptButton = Me.BtnAddGrade
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(909, 590)
        Me.Controls.Add(Me.BtnScnSht)
        Me.Controls.Add(Me.LblPlaceholder)
        Me.Controls.Add(Me.TxtTitle)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.PbPercentage)
        Me.Controls.Add(Me.ListHighGrade)
        Me.Controls.Add(Me.ListLowGrade)
        Me.Controls.Add(Me.ListGrades)
        Me.Controls.Add(Me.RdbE)
        Me.Controls.Add(Me.RdbD)
        Me.Controls.Add(Me.RdbC)
        Me.Controls.Add(Me.RdbB)
        Me.Controls.Add(Me.RdbA)
        Me.Controls.Add(Me.BtnAddGrade)
        Me.Controls.Add(Me.TxtIncrement)
        Me.KeyPreview = True
        Me.Name = "FrmAddGrade"
        Me.Text = "Grade Averager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtIncrement As System.Windows.Forms.TextBox
    Friend WithEvents BtnAddGrade As System.Windows.Forms.Button
    Friend WithEvents RdbA As System.Windows.Forms.RadioButton
    Friend WithEvents RdbB As System.Windows.Forms.RadioButton
    Friend WithEvents RdbC As System.Windows.Forms.RadioButton
    Friend WithEvents RdbD As System.Windows.Forms.RadioButton
    Friend WithEvents RdbE As System.Windows.Forms.RadioButton
    Friend WithEvents PbPercentage As System.Windows.Forms.ProgressBar
    Friend WithEvents ListHighGrade As System.Windows.Forms.ListBox
    Friend WithEvents ListLowGrade As System.Windows.Forms.ListBox
    Friend WithEvents ListGrades As System.Windows.Forms.ListBox
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents TxtTitle As System.Windows.Forms.TextBox
    Friend WithEvents LblPlaceholder As System.Windows.Forms.Label
    Friend WithEvents BtnScnSht As System.Windows.Forms.Button

End Class
