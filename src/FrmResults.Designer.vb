<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmResults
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
        Me.ListGrades = New System.Windows.Forms.ListBox()
        Me.ListLowGrade = New System.Windows.Forms.ListBox()
        Me.ListHighGrade = New System.Windows.Forms.ListBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'ListGrades
        '
        Me.ListGrades.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListGrades.FormattingEnabled = True
        Me.ListGrades.ItemHeight = 31
        Me.ListGrades.Location = New System.Drawing.Point(30, 66)
        Me.ListGrades.Name = "ListGrades"
        Me.ListGrades.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListGrades.Size = New System.Drawing.Size(213, 438)
        Me.ListGrades.TabIndex = 0
        '
        'ListLowGrade
        '
        Me.ListLowGrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListLowGrade.FormattingEnabled = True
        Me.ListLowGrade.ItemHeight = 37
        Me.ListLowGrade.Location = New System.Drawing.Point(304, 266)
        Me.ListLowGrade.Name = "ListLowGrade"
        Me.ListLowGrade.Size = New System.Drawing.Size(120, 41)
        Me.ListLowGrade.TabIndex = 1
        '
        'ListHighGrade
        '
        Me.ListHighGrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListHighGrade.FormattingEnabled = True
        Me.ListHighGrade.ItemHeight = 37
        Me.ListHighGrade.Location = New System.Drawing.Point(662, 266)
        Me.ListHighGrade.Name = "ListHighGrade"
        Me.ListHighGrade.Size = New System.Drawing.Size(120, 41)
        Me.ListHighGrade.TabIndex = 2
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(430, 275)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(226, 23)
        Me.ProgressBar1.TabIndex = 3
        '
        'FrmResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(855, 580)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ListHighGrade)
        Me.Controls.Add(Me.ListLowGrade)
        Me.Controls.Add(Me.ListGrades)
        Me.Name = "FrmResults"
        Me.Text = "Average Grade"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListGrades As System.Windows.Forms.ListBox
    Friend WithEvents ListLowGrade As System.Windows.Forms.ListBox
    Friend WithEvents ListHighGrade As System.Windows.Forms.ListBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
