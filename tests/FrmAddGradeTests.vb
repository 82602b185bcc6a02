Imports System.IO

' One test for each job of the grade averager, through FrmAddGrade as a person uses it: keys, typing
' and clicks reach its controls as window messages, the way the message loop hands them on.
Public Class FrmAddGradeTests

    ''' <summary>
    ''' Standard Windows message numbers for a key press, a typed character and a left mouse press.
    ''' Send wraps each of them in a Message for the target's handle.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_CHAR As Integer = &H102
    Private Const WM_LBUTTONDOWN As Integer = &H201

    ''' <summary>
    ''' PreProcessMessage runs first, so form-level key handling such as ProcessCmdKey sees the
    ''' message as it would from the message loop. Only when that returns False does the control's
    ''' window procedure get the message through WindowTarget. DoEvents then runs anything the
    ''' handling posted, so the asserts see its effects.
    ''' </summary>
    Private Shared Sub Send(target As Control, msg As Integer, wParam As Integer, Optional lParam As Integer = 0)
        Dim m As Message = Message.Create(target.Handle, msg, New IntPtr(wParam), New IntPtr(lParam))
        If Not target.PreProcessMessage(m) Then target.WindowTarget.OnMessage(m)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Show creates the handles that Send needs, and DoEvents lets loading finish before a test
    ''' touches the form.
    ''' </summary>
    Private Shared Function OpenForm() As FrmAddGrade
        Dim form As New FrmAddGrade()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Each grade is checked just before its own click, so every click adds the grades in the order
    ''' given.
    ''' </summary>
    Private Shared Sub AddGrades(form As FrmAddGrade, ParamArray grades As RadioButton())
        For Each grade In grades
            grade.Checked = True
            form.BtnAddGrade.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Joins seven fields with "|": the grade list, low grade list, progress value, high grade
    ''' list, increment text, title text and whether RdbC is checked. The list items are separated
    ''' by spaces.
    ''' </summary>
    Private Shared Function State(form As FrmAddGrade) As String
        Return String.Join(" ", form.ListGrades.Items.Cast(Of String)()) & "|" & String.Join(" ", form.ListLowGrade.Items.Cast(Of String)()) &
            "|" & form.PbPercentage.Value & "|" & String.Join(" ", form.ListHighGrade.Items.Cast(Of String)()) & "|" & form.TxtIncrement.Text &
            "|" & form.TxtTitle.Text & "|" & form.RdbC.Checked
    End Function

    ''' <summary>
    ''' Traced through State, this means no grades, empty low and high lists, progress 0, increment
    ''' "1", an empty title and RdbC checked.
    ''' </summary>
    Private Const Opening As String = "||0||1||True"

    <Fact>
    Public Sub StartOpensFrmAddGradeAsMainFormAndEndsWhenItCloses()
        Dim seen As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Dim form = Application.OpenForms.OfType(Of FrmAddGrade)().Single()
                                   seen = form.Text & "|" & State(form)
                                   form.Close()
                               End Sub
        timer.Start()
        WindowsApplication1.My.MyProject.Application.Run(New String() {})
        Assert.Equal("Grade Averager|" & Opening, seen)
    End Sub

    <Fact>
    Public Sub AddGradeShowsRoundedDownAndUpGradesAndTheFractionBetween()
        Using form = OpenForm()
            AddGrades(form, form.RdbA, form.RdbB, form.RdbC, form.RdbC)
            ' After A, B, C, C the low grade is C, the high grade is B, progress is 75 and the
            ' increment is 4.
            Assert.Equal("A B C C|C|75|B|4||True", State(form))
            form.RdbA.Checked = True
            ' Enter on RdbA adds a fifth grade, A, so low becomes B, progress 100 and the
            ' increment 5, and RdbC is no longer checked.
            Send(form.RdbA, WM_KEYDOWN, Keys.Enter)
            Assert.Equal("A B C C A|B|100|B|5||False", State(form))
        End Using
    End Sub

    <Fact>
    Public Sub KeysAToEPickTheGradeExceptWhileTheTitleHasFocus()
        Using form = OpenForm()
            Dim buttons = {form.RdbA, form.RdbB, form.RdbC, form.RdbD, form.RdbE}
            ' Keys.A to Keys.E are consecutive values, so Keys.A + i walks A to E as i goes from 0
            ' to 4.
            For i = 0 To 4
                Send(form.BtnAddGrade, WM_KEYDOWN, Keys.A + i)
                Assert.True(buttons(i).Checked)
            Next
            ' With the title focused, A must leave the choice alone, so E from the last pass stays
            ' checked.
            form.TxtTitle.Focus()
            Send(form.TxtTitle, WM_KEYDOWN, Keys.A)
            Assert.True(form.RdbE.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ResetByButtonOrEscapeBringsBackTheOpeningState()
        Using form = OpenForm()
            AddGrades(form, form.RdbA, form.RdbD)
            form.TxtTitle.Text = "Maths"
            form.BtnReset.PerformClick()
            Assert.Equal(Opening, State(form))
            AddGrades(form, form.RdbB)
            Send(form.BtnAddGrade, WM_KEYDOWN, Keys.Escape)
            Assert.Equal(Opening, State(form))
        End Using
    End Sub

    <Fact>
    Public Sub TitlePlaceholderHidesWhileTypingAndReturnsWhenEmptyAndLeft()
        Using form = OpenForm()
            Assert.True(form.LblPlaceholder.Visible)
            form.TxtTitle.Focus()
            Assert.False(form.LblPlaceholder.Visible)
            For Each c In "Bad"
                Send(form.TxtTitle, WM_CHAR, AscW(c))
            Next
            Assert.Equal("Bad", form.TxtTitle.Text)
            form.TxtTitle.Clear()
            ' lParam holds y in the high word and x in the low word, so 400 * 65536 + 850 is x
            ' 850, y 400. wParam 1 marks the left button as down.
            Send(form, WM_LBUTTONDOWN, 1, 400 * 65536 + 850)
            Assert.True(form.LblPlaceholder.Visible)
            Send(form.BtnAddGrade, WM_KEYDOWN, Keys.B)
            Assert.True(form.RdbB.Checked)
        End Using
    End Sub

    ''' <summary>
    ''' The timer answers the windows that BtnScnSht opens. A window with a "Save" button gets
    ''' fileName typed into its editable combo box and is saved. Any other window has its title kept
    ''' as the answer and its single button clicked, and this also stops the timer. Each tick
    ''' handles at most one window besides form.
    ''' </summary>
    Private Shared Function SaveScreenshot(form As FrmAddGrade, fileName As String) As String
        Dim answer As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms
                                       If dialog Is form Then Continue For
                                       Dim controls = Descendants(dialog)
                                       Dim save = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Save")
                                       If save IsNot Nothing Then
                                           controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                                           save.PerformClick()
                                       Else
                                           answer = dialog.Text
                                           timer.Stop()
                                           controls.OfType(Of Button)().Single().PerformClick()
                                       End If
                                       Return
                                   Next
                               End Sub
        timer.Start()
        form.BtnScnSht.PerformClick()
        ' The answer stays Nothing unless a window without a Save button was reached before the
        ' click returned.
        Return answer
    End Function

    ''' <summary>
    ''' Walks depth-first and lists each child before its own children; parent itself is left out.
    ''' </summary>
    Private Shared Function Descendants(parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each child As Control In parent.Controls
            all.Add(child)
            all.AddRange(Descendants(child))
        Next
        Return all
    End Function

    <Fact>
    Public Sub SaveScreenshotWritesTheChosenFileOrShowsTheError()
        ' A new Guid gives a temp file name that no earlier run has used.
        Dim fileName = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Using form = OpenForm()
            Assert.Equal("Success", SaveScreenshot(form, fileName))
            Assert.True(New FileInfo(fileName).Length > 0)
            Assert.Equal("Error", SaveScreenshot(form, "/proc/grades.png"))
        End Using
        File.Delete(fileName)
    End Sub

End Class
