' Letter grades A to E are collected one per click into an ArrayList, and the form shows the list,
' the average rounded up and down as letters, and the average's fractional part on a progress bar.
' Each Add click runs FindSelectedGrade, AddGradetoArray, FindAverage, convertBack and
' FindPercentage in that order, and each step reads the form-level fields the step before it
' wrote. The Load handler also serves as the reset routine for Escape and the Reset button. Letter
' hotkeys pick a grade only while the title box is not focused, which TitleEntered tracks.
Option Explicit On
Public Class FrmAddGrade
    'Grade averager
    Dim AryGradeAlp As New ArrayList 'empty collection
    Dim AlptoNum As Integer
    Dim GradeAvgNum As Decimal
    Dim selectedgrade As String
    Dim incrementer As Integer = 0
    Dim sum As Integer
    Dim amt As Integer
    Dim highGrade As String
    Dim lowGrade As String
    Dim percentage As Integer
    Dim roundedDown As Integer
    Dim remainder As Decimal
    Dim TitleEntered As Boolean
    Private Sub FrmAddGrade_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Because the text is set to 1 here, the check below always selects C as the default after
        ' each load or reset.
        TxtIncrement.Text = 1

        'To reset everything
        ListGrades.Items.Clear()
        ListHighGrade.Items.Clear()
        ListLowGrade.Items.Clear()
        TxtTitle.Clear()
        PbPercentage.Value = 0

        AlptoNum = 0
        GradeAvgNum = 0
        selectedgrade = ""
        incrementer = 0
        sum = 0
        amt = 0
        highGrade = ""
        lowGrade = ""
        percentage = 0
        roundedDown = 0
        remainder = 0
        AryGradeAlp.Clear()

        'Default thing 
        If TxtIncrement.Text = "1" Then
            RdbC.Checked = True
        End If
    End Sub

    Private Sub FrmAddGrade_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If TitleEntered = False Then
            If e.KeyCode = Keys.A Then
                RdbA.Checked = True
            ElseIf e.KeyCode = Keys.B Then
                RdbB.Checked = True
            ElseIf e.KeyCode = Keys.C Then
                RdbC.Checked = True
            ElseIf e.KeyCode = Keys.D Then
                RdbD.Checked = True
            ElseIf e.KeyCode = Keys.E Then
                RdbE.Checked = True
            ElseIf e.KeyCode = Keys.Escape Then
                ' The key event args are passed on as plain EventArgs, so Escape runs the same
                ' full reset as the Reset button.
                FrmAddGrade_Load(sender, e)
            End If
        End If
    End Sub

    Private Sub BtnAddGrade_Click(sender As Object, e As EventArgs) Handles BtnAddGrade.Click
        ' The lists are cleared first because the whole ArrayList is added back below on every
        ' click.
        ListGrades.Items.Clear()
        ListHighGrade.Items.Clear()
        ListLowGrade.Items.Clear()
        FindSelectedGrade()
        AddGradetoArray()

        'Add the values to the list
        For Each grade In AryGradeAlp
            ListGrades.Items.Add(grade)
        Next

        ' The order matters: convertBack and FindPercentage both read GradeAvgNum, which
        ' FindAverage sets.
        FindAverage()
        convertBack()
        FindPercentage()

        'Correct the 100% bug
        If highGrade = lowGrade Then
            ListHighGrade.Items.Add(highGrade)
            ListLowGrade.Items.Add(lowGrade)
            PbPercentage.Value = 100
        Else
            ListHighGrade.Items.Add(highGrade)
            ListLowGrade.Items.Add(lowGrade)
            PbPercentage.Value = percentage
        End If

        ' The counter counts grades added. It is shown after each add, so the box reads 1, 2, 3
        ' and so on.
        incrementer += 1
        TxtIncrement.Text = incrementer.ToString()

    End Sub

    Private Sub FindSelectedGrade()
        If RdbA.Checked = True Then
            selectedgrade = "A"
        ElseIf RdbB.Checked = True Then
            selectedgrade = "B"
        ElseIf RdbC.Checked = True Then
            selectedgrade = "C"
        ElseIf RdbD.Checked = True Then
            selectedgrade = "D"
        ElseIf RdbE.Checked = True Then
            selectedgrade = "E"
        End If
    End Sub

    Private Sub AddGradetoArray()
        AryGradeAlp.Add(selectedgrade)
    End Sub

    ''' <summary>
    ''' For grades A and B, the sum is 5+4=9 and amt is 2, giving 4.5. amt is never zero here
    ''' because a grade is always added before this runs.
    ''' </summary>
    Private Sub FindAverage()
        sum = 0
        amt = AryGradeAlp.Count()

        'turn the alphabet to ints
        Dim arrNum As List(Of Integer) = New List(Of Integer)()

        'convert into numbers
        For Each grade In AryGradeAlp
            ' Convert returns nothing and leaves its result in the AlptoNum field, so the value
            ' must be read right after each call.
            Convert(grade)
            arrNum.Add(AlptoNum)
        Next

        'Add them up
        For Each num In arrNum
            sum += num
        Next

        GradeAvgNum = sum / amt
    End Sub

    Private Sub Convert(ByRef Grade)
        'Converting the alpahbet to number
        If Grade = "A" Then
            AlptoNum = 5
        ElseIf Grade = "B" Then
            AlptoNum = 4
        ElseIf Grade = "C" Then
            AlptoNum = 3
        ElseIf Grade = "D" Then
            AlptoNum = 2
        ElseIf Grade = "E" Then
            AlptoNum = 1
        Else
            MessageBox.Show("errorCON")
        End If
    End Sub

    ''' <summary>
    ''' With an average from 1 to 5, ceiling gives the higher letter and floor the lower one. For
    ''' example, 4.5 gives A and B, and 3.0 gives C and C.
    ''' </summary>
    Private Sub convertBack()
        'rounds up
        If Math.Ceiling(GradeAvgNum) = 5 Then
            highGrade = "A"
        ElseIf Math.Ceiling(GradeAvgNum) = 4 Then
            highGrade = "B"
        ElseIf Math.Ceiling(GradeAvgNum) = 3 Then
            highGrade = "C"
        ElseIf Math.Ceiling(GradeAvgNum) = 2 Then
            highGrade = "D"
        ElseIf Math.Ceiling(GradeAvgNum) = 1 Then
            highGrade = "E"
        Else
            MessageBox.Show("errorCEI")
        End If

        'rounds down
        If Math.Floor(GradeAvgNum) = 5 Then
            lowGrade = "A"
        ElseIf Math.Floor(GradeAvgNum) = 4 Then
            lowGrade = "B"
        ElseIf Math.Floor(GradeAvgNum) = 3 Then
            lowGrade = "C"
        ElseIf Math.Floor(GradeAvgNum) = 2 Then
            lowGrade = "D"
        ElseIf Math.Floor(GradeAvgNum) = 1 Then
            lowGrade = "E"
        Else
            MessageBox.Show("errorFLO")
        End If

    End Sub

    ''' <summary>
    ''' The Decimal-to-Integer assignment rounds the result. For example, an average of 4.5 gives a
    ''' remainder of 0.5 and 50, and 11/3 gives 66.67, which becomes 67.
    ''' </summary>
    Private Sub FindPercentage()
        roundedDown = Math.Floor(GradeAvgNum)
        remainder = GradeAvgNum - roundedDown
        percentage = (remainder * 100)
    End Sub

    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click
        FrmAddGrade_Load(sender, e)
    End Sub

    Private Sub TxtTitle_TextChanged(sender As Object, e As EventArgs) Handles TxtTitle.TextChanged
        ' The placeholder label stands in for hint text and shows only while the title box is
        ' empty.
        If TxtTitle.Text() <> "" Then
            LblPlaceholder.Visible = False
        Else
            LblPlaceholder.Visible = True
        End If
    End Sub

    Private Sub TxtTitle_Enter(sender As Object, e As EventArgs) Handles TxtTitle.Enter
        If TxtTitle.Text() = "" Then
            LblPlaceholder.Visible = False
        End If
        ' While the title box has focus, the letter keys type into it instead of changing the
        ' selected grade.
        TitleEntered = True
    End Sub

    Private Sub TxtTitle_Leave(sender As Object, e As EventArgs) Handles TxtTitle.Leave
        If TxtTitle.Text() = "" Then
            LblPlaceholder.Visible = True
        End If
        TitleEntered = False
    End Sub

    Private Sub BtnScnSht_Click(sender As Object, e As EventArgs) Handles BtnScnSht.Click
        Using saveFileDialog As New SaveFileDialog()
            saveFileDialog.Filter = "PNG Files|*.png|JPEG Files|*.jpg"
            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                ' The form's screen location and outer size are used, so the capture includes the
                ' border and whatever is drawn on screen over that area.
                Dim bounds As Rectangle = New Rectangle(Me.Location, Me.Size)
                Dim screenshot As Bitmap = New Bitmap(bounds.Width, bounds.Height)
                Using g As Graphics = Graphics.FromImage(screenshot)
                    g.CopyFromScreen(Me.Location, Point.Empty, bounds.Size)
                End Using
                Try
                    ' FilterIndex is 1-based, so 2 matches the JPEG entry in the filter string.
                    screenshot.Save(saveFileDialog.FileName, If(saveFileDialog.FilterIndex = 2, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png))
                    MessageBox.Show("Screenshot saved successfully!", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("An error occurred while saving the screenshot: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                screenshot.Dispose()
            End If
        End Using

    End Sub

    Private Sub FrmAddGrade_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ' Clicking the form background moves focus off the title box, which fires its Leave
        ' handler and turns the letter hotkeys back on.
        BtnAddGrade.Focus()
    End Sub

End Class
