''' <summary>
''' Drives the program's own default form instances as a user does: entries typed, buttons clicked.
''' Default instances belong to the thread: ShownForm1 drops this thread's, and RunProgram starts
''' the program on a new thread, so each test begins with new ones.
''' </summary>
Public Class FormsTests

    ''' <summary>
    ''' Form2 and Form3 are dropped along with Form1, so a test that reads their Visible or text
    ''' sees only instances its own clicks created, not ones left over from an earlier test on this
    ''' thread.
    ''' </summary>
    Private Shared Function ShownForm1() As Form1
        My.Forms.Form1 = Nothing
        My.Forms.Form2 = Nothing
        My.Forms.Form3 = Nothing
        ' Reading My.Forms.Form1 after the reset creates a new default instance; it is shown
        ' because later asserts compare Visible against it, and because Back on Form2 and Form3
        ' shows this same default instance.
        My.Forms.Form1.Show()
        Return My.Forms.Form1
    End Function

    ''' <summary>
    ''' Every entry except na is set, so na keeps the form's starting value, which the start test
    ''' expects to be 140.
    ''' </summary>
    Private Shared Sub Enter(ByVal f As Form1, ByVal ph As String, ByVal co2 As String, ByVal hco3 As String, ByVal cl As String,
                             ByVal una As String, ByVal uk As String, ByVal ucl As String, ByVal hh As Boolean)
        f.ph.Text = ph
        f.co2.Text = co2
        f.hco3.Text = hco3
        f.cl.Text = cl
        f.una.Text = una
        f.uk.Text = uk
        f.ucl.Text = ucl
        f.hh.Checked = hh
    End Sub

    ''' <summary>Runs the program through My.Application and calls onShown once its loop runs.</summary>
    Private Shared Sub RunProgram(ByVal onShown As Action)
        ' An exception on the program thread would not fail the test by itself, so it is kept here
        ' and checked after Join.
        Dim failure As Exception = Nothing
        Dim program As New System.Threading.Thread(
            Sub()
                Try
                    ' The Tick handler runs on the program thread only once My.Application.Run has
                    ' started its message loop, so onShown runs after the main form exists, on the
                    ' thread that owns those default instances.
                    Dim timer As New Timer With {.Interval = 200}
                    AddHandler timer.Tick, Sub()
                                               ' Stopping first makes onShown run once, not every
                                               ' 200 ms.
                                               timer.Stop()
                                               onShown()
                                           End Sub
                    timer.Start()
                    ' Run blocks until the main form closes, so onShown must close or quit Form1,
                    ' or the Join below times out.
                    My.Application.Run(New String() {})
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        ' As a background thread, a loop that never ends cannot keep the test process alive after
        ' the Join assert fails.
        program.IsBackground = True
        program.Start()
        Assert.True(program.Join(60000), "the program did not end")
        Assert.Null(failure)
    End Sub

    <Fact>
    Public Sub StartShowsForm1DefaultInstanceWithDefaultEntries()
        Dim entries As String = Nothing
        RunProgram(Sub()
                       ' Nothing else shows this thread's default Form1: My.Application made it the main form.
                       Dim f = My.Forms.Form1
                       ' String.Join turns the Visible and Checked booleans into "True" or
                       ' "False", so a single string compare checks ten values at once.
                       entries = String.Join(" ", f.Visible, f.ph.Text, f.co2.Text, f.hco3.Text, f.na.Text, f.cl.Text, f.una.Text, f.uk.Text, f.ucl.Text, f.hh.Checked)
                       ' Closing the main form ends My.Application.Run, which lets the thread
                       ' finish.
                       f.Close()
                   End Sub)
        Assert.Equal("True 7.4 40 24 140 105 0 0 0 True", entries)
    End Sub

    <Fact>
    Public Sub QuitEndsTheProgram()
        Dim closed As Form1 = Nothing
        RunProgram(Sub()
                       closed = My.Forms.Form1
                       ' Button3 is clicked on the program thread; the test passes only if this
                       ' ends the loop before the Join limit and leaves the main form disposed.
                       closed.Button3.PerformClick()
                   End Sub)
        Assert.True(closed.IsDisposed)
    End Sub

    <Fact>
    Public Sub AnalyzeWritesResultAndCommentAndEnablesDifferentialsForACode()
        Dim f = ShownForm1()
        ' With na left at 140, the expected gap of 22 equals 140 − 104 − 14, and the corrected
        ' HCO3 of 24 equals 14 + (22 − 12).
        Enter(f, "7.3", "27", "14", "104", "0", "0", "0", True)
        f.Button2.PerformClick()
        Assert.Equal("Hight Anion Gap Metabolic Acidosis partially compensated by respiratory alkalosis", f.resultbox.Text)
        Assert.Equal("Expected CO2:  27 Anion Gap:  22 ,Corrected HCO3 : 24", f.commentbox.Text)
        Assert.True(f.diff.Enabled)

        ' A normal run afterwards clears the comment and disables Differentials again.
        Enter(f, "7.4", "40", "24", "105", "0", "0", "0", True)
        ' The same Form1 is reused here, so this checks that Analyze resets fields set by the
        ' previous run instead of only writing them on some branches.
        f.Button2.PerformClick()
        Assert.Equal(" Essentially normal ABG", f.resultbox.Text)
        Assert.Equal("", f.commentbox.Text)
        Assert.False(f.diff.Enabled)
    End Sub

    <Fact>
    Public Sub NormalGapAfterHighGapDoesNotReuseItsCorrectedHco3()
        Dim f = ShownForm1()
        ' Cl 98 gives a gap of 140 − 98 − 14 = 28 and a corrected HCO3 of 14 + 28 − 12 = 30; the
        ' second run has a gap of 140 − 115 − 14 = 11, and its comment is expected to report 0
        ' rather than the 30 left from the first run.
        Enter(f, "7.3", "27", "14", "98", "0", "0", "0", True)
        f.Button2.PerformClick()
        Assert.EndsWith("Corrected HCO3 : 30", f.commentbox.Text)
        Enter(f, "7.3", "27", "14", "115", "20", "0", "0", True)
        f.Button2.PerformClick()
        Assert.DoesNotContain("metabolic alkalosis", f.resultbox.Text)
        Assert.EndsWith("Corrected HCO3 : 0", f.commentbox.Text)
    End Sub

    ''' <summary>One case a branch of Analyze; title is Form3's after Differentials, "" where it stays disabled.</summary>
    <Theory>
    <InlineData("7.2", "40", "24", "105", "0", "0", "0", True, "Invalid entry according to Handerson-HasselBalch equation", "")>
    <InlineData("7.5", "40", "24", "105", "0", "0", "0", False, "Invalid Entry", "")>
    <InlineData("7.25", "40", "24", "105", "0", "0", "0", False, "Invalid Entry", "")>
    <InlineData("7.4", "40", "24", "105", "0", "0", "0", True, " Essentially normal ABG", "")>
    <InlineData("7.49", "30", "22", "105", "0", "0", "0", True, "Acute respiratory alkalosis partially compensated by metabolic acidosis", "Respiratory alkalosis")>
    <InlineData("7.47", "20", "10", "105", "0", "0", "0", False, "Chronic respiratory alkalosis with concomittent metabolic acidosis", "Respiratory alkalosis")>
    <InlineData("7.5", "47", "34", "105", "0", "0", "20", True, "Metabolic Alkalosis partialy compensated by respiratory acidosis", "Metabolic alkalosis, Cl-resistant")>
    <InlineData("7.5", "40", "34", "105", "0", "0", "10", False, "Metabolic Alkalosis with concomittent respiratory alkalosis", "Metabolic alkalosis, Cl-responsive")>
    <InlineData("7.5", "56", "34", "105", "0", "0", "0", False, "Metabolic Alkalosis with concomittent respiratory acidosis", "Incomplete Entry")>
    <InlineData("7.25", "60", "26", "105", "0", "0", "0", True, "Acute respiratory Acidosis partially compensated by metabolic alkalosis", "Respiratory acidosis")>
    <InlineData("7.25", "60", "31", "105", "0", "0", "0", False, "Acute respiratory Acidosis wih concomittent metabolic alkalosis", "Respiratory acidosis")>
    <InlineData("7.29", "120", "56", "105", "0", "0", "0", True, "Chronic respiratory Acidosis with concomittent metabolic alkalosis", "Respiratory acidosis")>
    <InlineData("7.3", "27", "14", "104", "0", "0", "0", True, "Hight Anion Gap Metabolic Acidosis partially compensated by respiratory alkalosis", "High AG metabolic acidosis")>
    <InlineData("7.3", "27", "14", "115", "20", "0", "0", True, "Normal Anion Gap Metabolic Acidosis partially compensated by respiratory alkalosis", "Normal AG metabolic acidosis with +ve urine AG")>
    <InlineData("7.3", "40", "14", "115", "0", "0", "30", False, "Normal Anion Gap Metabolic Acidosis with concomittent respiratory acidosis", "Normal AG metabolic acidosis with -ve urine AG")>
    <InlineData("7.3", "20", "14", "115", "0", "0", "0", False, "Normal Anion Gap Metabolic Acidosis with concomittent respiratory alkalosis", "Incomplete Entry")>
    Public Sub AnalyzeBranches(ByVal ph As String, ByVal co2 As String, ByVal hco3 As String, ByVal cl As String,
                               ByVal una As String, ByVal uk As String, ByVal ucl As String, ByVal hh As Boolean,
                               ByVal result As String, ByVal title As String)
        ' Each row gets a new form, so the Differentials state from one case cannot carry into the
        ' next.
        Dim f = ShownForm1()
        Enter(f, ph, co2, hco3, cl, una, uk, ucl, hh)
        f.Button2.PerformClick()
        Assert.Equal(result, f.resultbox.Text)
        ' Differentials is expected to be enabled exactly when the row gives a title.
        Assert.Equal(title <> "", f.diff.Enabled)
        If f.diff.Enabled Then
            f.diff.PerformClick()
            ' My.Forms.Form3 here is expected to be the same default instance that Differentials
            ' filled and showed.
            Assert.Equal(title, My.Forms.Form3.md.Text)
        End If
    End Sub

    <Fact>
    Public Sub DifferentialsShowsTitleAndWholeListOnForm3()
        Dim f = ShownForm1()
        Enter(f, "7.25", "60", "26", "105", "0", "0", "0", True)
        f.Button2.PerformClick()
        f.diff.PerformClick()
        Assert.True(My.Forms.Form3.Visible)
        Assert.False(f.Visible)
        Assert.Equal("Respiratory acidosis", My.Forms.Form3.md.Text)
        ' Only the first and last items of the list are checked, which confirms that the whole
        ' list reached ddx.
        Assert.StartsWith("1.Pulmonary disease", My.Forms.Form3.ddx.Text)
        Assert.EndsWith("7. failure of mechanical ventilation", My.Forms.Form3.ddx.Text)
    End Sub

    <Fact>
    Public Sub AboutShowsForm2AndHidesForm1()
        Dim f = ShownForm1()
        ' Button1 on Form1 is the one that opens Form2.
        f.Button1.PerformClick()
        Assert.True(My.Forms.Form2.Visible)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub BackFromForm2AndForm3ShowsTheSameForm1WithItsEntries()
        Dim f = ShownForm1()
        Enter(f, "7.25", "60", "26", "105", "0", "0", "0", True)
        f.Button1.PerformClick()
        My.Forms.Form2.Button1.PerformClick()
        ' Back on Form2 must show the same default Form1, not a new one, or the entries typed
        ' above would be lost.
        Assert.Same(f, My.Forms.Form1)
        Assert.True(f.Visible)
        Assert.False(My.Forms.Form2.Visible)
        Assert.Equal("60", f.co2.Text)

        ' The entries survive the Form2 round trip, so this run gives the same result as the
        ' matching theory row, and Form3's Back then brings that result back into view.
        f.Button2.PerformClick()
        f.diff.PerformClick()
        My.Forms.Form3.Button1.PerformClick()
        Assert.True(f.Visible)
        Assert.False(My.Forms.Form3.Visible)
        Assert.Equal("Acute respiratory Acidosis partially compensated by metabolic alkalosis", f.resultbox.Text)
    End Sub
End Class
