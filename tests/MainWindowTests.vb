Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test drives its own main window, shown as the program shows it.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Coefficients run constant first, so this is -6 + 11x - 6x^2 + x^3 = (x-1)(x-2)(x-3), with
    ''' zeros at 1, 2 and 3; most expected values below follow from it.
    ''' </summary>
    Private Const Cubic As String = "-6,11,-6,1"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own window, and Dispose
    ''' releases it.
    ''' </summary>
    Private ReadOnly F As New frmFindPoly()

    ''' <summary>
    ''' Showing the window and pumping messages lets its Load handler run before any test reads the
    ''' controls.
    ''' </summary>
    Public Sub New()
        F.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the coefficients, constant first, as a .fpw file and opens it with Load Polynomial.
    ''' </summary>
    Private Sub LoadPoly(ByVal coefficients As String)
        ' Every load overwrites the same temporary file, so a test that loads twice reads only the
        ' second text.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "poly.fpw")
        Dim key As String = "FindPoly"
        Dim text As String = ""
        ' Each character is XORed with the key character at i Mod key.Length, so the key repeats
        ' every 8 characters; for example, index 8 uses key(0) again.
        For i As Integer = 0 To coefficients.Length - 1
            text &= ChrW(AscW(coefficients(i)) Xor AscW(key(i Mod key.Length)))
        Next
        IO.File.WriteAllText(path, text)
        ' The first window the click opens is taken as the open-file dialog. Its first editable
        ' (DropDown-style) combo box gets the path, and its Open button then confirms it.
        Answer(Sub() F.btnLoadPoly.PerformClick(),
               Sub(dialog)
                   All(dialog).OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   All(dialog).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
               End Sub)
    End Sub

    Private Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        ' Flattens the control tree depth first, listing each child before its own descendants, so
        ' controls nested in panels are found too.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(All(child)))
    End Function

    ''' <summary>
    ''' The text of the message box that the action opens, closed with OK.
    ''' </summary>
    Private Shared Function Message(ByVal act As Action) As String
        Dim text As String = ""
        Answer(act, Sub(box)
                        text = Shown(box)
                        box.Close()
                    End Sub)
        Return text
    End Function

    ''' <summary>
    ''' Whether the graph, drawn as the window draws it, holds a pixel of the colour.
    ''' </summary>
    Private Function Plotted(ByVal colour As Color) As Boolean
        ' The bitmap matches the picture box size, so DrawToBitmap captures exactly what the
        ' window paints.
        Using graph As New Bitmap(F.PictureBox1.Width, F.PictureBox1.Height)
            F.PictureBox1.DrawToBitmap(graph, New Rectangle(0, 0, graph.Width, graph.Height))
            For x As Integer = 0 To graph.Width - 1
                For y As Integer = 0 To graph.Height - 1
                    ' Only an exact ARGB match counts, so blended shades at curve edges are
                    ' ignored; the first matching pixel ends the scan.
                    If graph.GetPixel(x, y).ToArgb() = colour.ToArgb() Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    Private Sub Evaluate(ByVal x As String, ByVal p As String, ByVal p1 As String, ByVal p2 As String)
        F.txtX.Text = x
        F.btnEvaluate.PerformClick()
        ' All three results are compared as one array, so a failure shows every box at once.
        Assert.Equal({p, p1, p2}, {F.txtValuepx.Text, F.txtValue1st.Text, F.txtValue2nd.Text})
    End Sub

    <Fact>
    Public Sub MainWindowOpensAndLoadRuns()
        ' The window is still visible after the constructor's Show, which means Load finished
        ' without closing it.
        Assert.True(F.Visible)
        Assert.Same(F, Module1.F1)
        ' The help file is looked up in the working directory at load time, not beside the
        ' executable.
        Assert.Equal(IO.Directory.GetCurrentDirectory() + "\Findpoly.chm", F.HelpProvider1.HelpNamespace)
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndDateAndClosesOnEnterOrEscape()
        ' Both Escape and Enter must close the About box. If either fails, the window stays open
        ' and Answer reports it as stuck.
        For Each key As Char In {ChrW(27), ChrW(13)}
            Dim text As String = ""
            Answer(Sub() F.btnAbout.PerformClick(),
                   Sub(about)
                       text = Shown(about)
                       Raise(about, "OnKeyPress", New KeyPressEventArgs(key))
                   End Sub)
            Assert.Contains("Find Poly", text)
            Assert.Contains("1.06", text)
            Assert.Contains("March 6, 2005", text)
        Next
    End Sub

    <Fact>
    Public Sub HelpIsEnabledOnlyWithTheHelpFileInTheWorkingFolder()
        Assert.True(F.btnHelp.Enabled)
        Dim folder As String = IO.Directory.GetCurrentDirectory()
        ' A window created in a folder without the help file must start with Help disabled. The
        ' Finally restores the folder, so tests that run afterwards still find the file.
        IO.Directory.SetCurrentDirectory(IO.Path.GetTempPath())
        Try
            Using other As New frmFindPoly()
                other.Show()
                Assert.False(other.btnHelp.Enabled)
            End Using
        Finally
            IO.Directory.SetCurrentDirectory(folder)
        End Try
    End Sub

    <Fact>
    Public Sub LoadShowsTheFileEnablesTheJobsAndPlots()
        Assert.False(F.btnPlotPoly.Enabled)
        LoadPoly(Cubic)
        Assert.EndsWith("POLY", F.txtFilename.Text)
        Assert.Equal("Original Polynomial", F.txtCurrentPoly.Text)
        Assert.True(F.btnPlotPoly.Enabled And F.btnEvaluate.Enabled And F.btnReduce.Enabled And F.btnGuess.Enabled And F.btnPrintScreen.Enabled)
        ' Restore stays disabled until a reduction has changed the polynomial.
        Assert.False(F.btnRestore.Enabled)
        Assert.True(Plotted(Color.Red))
    End Sub

    <Fact>
    Public Sub PlotsEachCurveInItsColourAndRefreshClears()
        LoadPoly(Cubic)
        F.btn1stDer.PerformClick()
        ' Each derivative button shows its own curve alone: blue for p', green for p'', and red
        ' for p.
        Assert.True(Plotted(Color.Blue) And Not Plotted(Color.Red))
        F.btn2ndDer.PerformClick()
        Assert.True(Plotted(Color.Green) And Not Plotted(Color.Blue))
        F.btnPlotAll.PerformClick()
        Assert.True(Plotted(Color.Red) And Plotted(Color.Blue) And Plotted(Color.Green))
        F.btnRefresh.PerformClick()
        Assert.False(Plotted(Color.Red) Or Plotted(Color.Blue) Or Plotted(Color.Green))
        F.btnPlotPoly.PerformClick()
        Assert.True(Plotted(Color.Red))
    End Sub

    <Fact>
    Public Sub PlotLimitsAreFilledSwappedAndClamped()
        LoadPoly(Cubic)
        F.txtXMin.Text = "3"
        F.txtXMax.Text = "-9"
        ' Answer with no answers asserts that no window opens. Here it checks that the limits 3
        ' and -9 are swapped to -9 and 3, and that -9 is raised to -5, without any message.
        Answer(Sub() F.btnPlotPoly.PerformClick())
        Assert.Equal({"-5", "3"}, {F.txtXMin.Text, F.txtXMax.Text})
        F.txtXMin.Text = "-10"
        F.txtXMax.Text = "-7"
        ' With -10 and -7, the maximum is not above -5, so the range is rejected rather than
        ' clamped.
        Assert.Contains("Minimum x must be less than 5 and maximum x more than -5", Message(Sub() F.btnPlotPoly.PerformClick()))
        F.txtXMax.Text = "3"
        F.txtYMin.Text = ""
        F.txtYMax.Text = "-"
        ' Empty and a lone "-" both read as 0, so both y limits become 0 and are rejected as
        ' equal.
        Assert.Contains("Minimum and maximum values must be different", Message(Sub() F.btnPlotPoly.PerformClick()))
        Assert.Equal({"0", "0"}, {F.txtYMin.Text, F.txtYMax.Text})
    End Sub

    <Fact>
    Public Sub EvaluatesThePolynomialAndItsDerivatives()
        LoadPoly(Cubic)
        ' At 0, p = -6, p' = 11 and p'' = -12 + 6x = -12.
        Evaluate("0", "-6", "11", "-12")
        ' A lone "-" is read as 0 and written back into the box as "0".
        Evaluate("-", "-6", "11", "-12")
        Assert.Equal("0", F.txtX.Text)
    End Sub

    <Fact>
    Public Sub FindsZerosByBisection()
        LoadPoly(Cubic)
        F.txtX_Left.Text = "1.7"
        F.txtX_Right.Text = "0.5"
        F.btnRoot.PerformClick()
        ' The ends 1.7 and 0.5 are swapped into order, and bisection finds the zero at 1, the only
        ' one between them.
        Assert.Equal({"0.5", "1.7", "1"}, {F.txtX_Left.Text, F.txtX_Right.Text, F.txtRoot.Text})
        F.txtX_Right1st.Text = "2"
        F.btnRoot1st.PerformClick()
        ' p' = 3x^2 - 12x + 11 has zeros at 2 ± 1/√3. The left one, 1.4226, lies below the right
        ' end 2; four decimals are shown.
        Assert.Equal("1.4226", F.txtRoot1st.Text)
        F.txtX_Right2nd.Text = "5"
        F.btnRoot2nd.PerformClick()
        Assert.Equal("2", F.txtRoot2nd.Text)
        F.txtX_Left.Text = "4"
        F.txtX_Right.Text = "5"
        F.btnRoot.PerformClick()
        ' p(4) = 6 and p(5) = 24 have the same sign, so bisection reports Failed.
        Assert.Equal("Failed", F.txtRoot.Text)
        F.txtX_Left.Text = "."
        F.txtX_Right.Text = "1.5"
        F.btnRoot.PerformClick()
        ' "." reads as 0, and [0, 1.5] holds only the zero at 1.
        Assert.Equal({"0", "1"}, {F.txtX_Left.Text, F.txtRoot.Text})
        F.txtX_Left1st.Text = ""
        F.txtX_Right1st.Text = ""
        Assert.Contains("Left and right values must be different", Message(Sub() F.btnRoot1st.PerformClick()))
    End Sub

    <Fact>
    Public Sub ReducesByDivisorsOfDegreeOneAndTwoAndRestores()
        LoadPoly(Cubic)
        F.txtRCoeff1.Text = "1"
        F.txtRCoeff0.Text = "-1"
        F.txtXMin.Text = ""
        ' Dividing by x - 1 leaves x^2 - 5x + 6. The blank minimum x is filled with 0 as part of
        ' the reduction.
        Answer(Sub() F.btnReduce.PerformClick())
        Assert.Equal("Original Polynomial/(x-1)", F.txtCurrentPoly.Text)
        Assert.Equal("0", F.txtXMin.Text)
        Assert.True(F.btnRestore.Enabled)
        ' For q = x^2 - 5x + 6: q(0) = 6, q'(0) = -5 and q'' = 2.
        Evaluate("0", "6", "-5", "2")
        F.txtRCoeff2.Text = "1"
        F.txtRCoeff1.Text = "-5"
        F.txtRCoeff0.Text = "6"
        Answer(Sub() F.btnReduce.PerformClick())
        Assert.Equal("Original Polynomial/(x-1)/(x^2-5x+6)", F.txtCurrentPoly.Text)
        ' Dividing by x^2 - 5x + 6 leaves the constant 1, whose derivatives are 0.
        Evaluate("0", "1", "0", "0")
        F.txtYMax.Text = ""
        Answer(Sub() F.btnRestore.PerformClick())
        Assert.Equal("Original Polynomial", F.txtCurrentPoly.Text)
        ' Restore brings back the loaded cubic and fills the blank maximum y with 0.
        Assert.Equal("0", F.txtYMax.Text)
        Evaluate("0", "-6", "11", "-12")
        F.txtRCoeff2.Text = "0"
        F.txtRCoeff1.Text = "1"
        F.txtRCoeff0.Text = "-4"
        ' A leading 0 makes the divisor x - 4. Because p(4) = 6, x - 4 does not divide p, and the
        ' current polynomial is left unchanged.
        Assert.Contains("Unable to reduce p(x)", Message(Sub() F.btnReduce.PerformClick()))
        F.txtRCoeff2.Text = ""
        F.txtRCoeff1.Text = ""
        F.txtRCoeff0.Text = ""
        Assert.Contains("Please enter a polynomial", Message(Sub() F.btnReduce.PerformClick()))
        F.txtRCoeff1.Text = "-"
        ' A lone "-" in the divisor counts as no polynomial at all.
        Assert.Contains("Please enter a polynomial", Message(Sub() F.btnReduce.PerformClick()))
        Assert.Equal("Original Polynomial", F.txtCurrentPoly.Text)
    End Sub

    <Fact>
    Public Sub GuessOpensSuccessOrTryAgainWhichCloseOnEnterOrEscape()
        LoadPoly(Cubic)
        F.txtX7.Text = "-"
        ' With only "-" in the x^7 box, no usable coefficient remains to compare.
        Assert.Contains("No polynomial to guess", Message(Sub() F.btnGuess.PerformClick()))
        F.txtX3.Text = "1"
        F.txtX2.Text = "-6"
        F.txtX1.Text = "11"
        For Each key As Char In {ChrW(13), ChrW(27)}
            For Each guess As String In {"-6", "6"}
                Dim text As String = ""
                F.txtX0.Text = guess
                Answer(Sub() F.btnGuess.PerformClick(),
                       Sub(dialog)
                           text = Shown(dialog)
                           Raise(dialog, "OnKeyPress", New KeyPressEventArgs(key))
                       End Sub)
                ' The guess must match the current polynomial's coefficients. The box for x^3
                ' holds 1, x^2 holds -6, x holds 11, and the constant decides: -6 matches the
                ' cubic, while 6 does not.
                Assert.Contains(If(guess = "-6", "Well done!", "Sorry, that's not the polynomial."), text)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The Print button, then Alt+P and Ctrl+P released on a focused button, as a key press reaches it.
    ''' </summary>
    <Fact>
    Public Sub PrintAndItsKeysShowPageSetupThenThePreviewOfTheCapture()
        LoadPoly(Cubic)
        F.btnPlotPoly.Focus()
        For Each press As Action In {Sub() F.btnPrintScreen.PerformClick(),
                                     Sub() KeyUp(F.btnPlotPoly, Keys.P Or Keys.Alt),
                                     Sub() KeyUp(F.btnPlotPoly, Keys.P Or Keys.Control)}
            Dim pages As Integer = 0
            ' Each press must open page setup and then the preview, in that order. OK accepts the
            ' setup, and the preview's document is printed through a PreviewPrintController to
            ' count its pages.
            Answer(press,
                   Sub(setup) All(setup).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick(),
                   Sub(preview)
                       Dim document As Printing.PrintDocument = CType(preview, PrintPreviewDialog).Document
                       Dim controller As New Printing.PreviewPrintController()
                       document.PrintController = controller
                       document.Print()
                       pages = controller.GetPreviewPageInfo().Length
                       preview.Close()
                   End Sub)
            ' The captured screen must fit on exactly one page for the button and for both
            ' shortcuts.
            Assert.Equal(1, pages)
        Next
    End Sub

    ''' <summary>
    ''' Hands the control a WM_KEYUP message of the keys, the way Mono passes on a key released on it.
    ''' </summary>
    Private Shared Sub KeyUp(ByVal c As Control, ByVal keys As Keys)
        ' &H101 is the WM_KEYUP message; the key code goes in wParam and lParam is zero.
        Raise(c, "ProcessKeyMessage", System.Windows.Forms.Message.Create(c.Handle, &H101, New IntPtr(keys), IntPtr.Zero))
    End Sub

    <Fact>
    Public Sub MouseOverThePlotShowsItsCoordinates()
        ' The tooltip is a private field, read through reflection to check its text.
        Dim tip As ToolTip = CType(GetType(frmFindPoly).GetField("PictureBox1ToolTip", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F), ToolTip)
        Dim centre As New MouseEventArgs(MouseButtons.None, 0, 200, 200, 0)
        LoadPoly(Cubic)
        Raise(F.PictureBox1, "OnMouseMove", centre)
        ' With default limits, the point (200, 200) is expected to map to the origin, shown to
        ' three decimals.
        Assert.Equal("0.000,0.000", tip.GetToolTip(F.PictureBox1))
        F.btnRefresh.PerformClick()
        Raise(F.PictureBox1, "OnMouseMove", centre)
        ' After Refresh clears the graph, moving the mouse sets an empty tooltip.
        Assert.Equal("", tip.GetToolTip(F.PictureBox1))
    End Sub

    <Fact>
    Public Sub ExitAsksFirst()
        For Each reply As DialogResult In {DialogResult.No, DialogResult.Yes}
            Dim text As String = ""
            Answer(Sub() F.btnExit.PerformClick(),
                   Sub(box)
                       text = Shown(box)
                       ' Setting DialogResult on the modal box closes it. No must leave the window
                       ' visible, and Yes must close it.
                       box.DialogResult = reply
                   End Sub)
            Assert.Contains("Are you sure you want to exit?", text)
            Assert.Equal(reply = DialogResult.No, F.Visible)
        Next
    End Sub

    <Fact>
    Public Sub TypingRefusesLettersEvaluatesOnEnterAndRejectsAnInnerMinus()
        LoadPoly(Cubic)
        For Each box As TextBox In {F.txtX, F.txtX_Left, F.txtX_Left1st, F.txtX_Left2nd, F.txtRCoeff0, F.txtXMin, F.txtX0}
            Dim letter As New KeyPressEventArgs("a"c)
            Raise(box, "OnKeyPress", letter)
            ' The box name is the failure message, so the refusing box is named when a letter gets
            ' through.
            Assert.True(letter.Handled, box.Name)
        Next
        Raise(F.txtX, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal("-6", F.txtValuepx.Text)
        ' Setting the text fires the change handler, which rejects a minus sign after the first
        ' character and trims the text back to "1".
        Assert.Contains("Invalid entry", Message(Sub() F.txtX_Left.Text = "1-"))
        Assert.Equal("1", F.txtX_Left.Text)
    End Sub

    ' The rules that the jobs rest on.

    <Fact>
    Public Sub DerivativesComeFromOneHornerPassUpToDegreeSeven()
        LoadPoly("0,0,-1,0,0,0,0,1")
        ' For x^7 - x^2 at 0.5: p = 0.0078125 - 0.25 ≈ -0.2422, p' = 7/64 - 1 ≈ -0.8906, and p'' =
        ' 42/32 - 2 = -0.6875.
        Evaluate("0.5", "-0.2422", "-0.8906", "-0.6875")
    End Sub

    <Fact>
    Public Sub DivisionNeedsAWholeQuotientAtEveryStep()
        LoadPoly("-12,22,-12,2")
        F.txtRCoeff1.Text = "2"
        F.txtRCoeff0.Text = "-2"
        Answer(Sub() F.btnReduce.PerformClick())
        ' 2x^3 - 12x^2 + 22x - 12 = (2x - 2)(x^2 - 5x + 6), so every quotient coefficient is
        ' whole.
        Evaluate("0", "6", "-5", "2")
        F.btnRestore.PerformClick()
        F.txtRCoeff1.Text = "4"
        F.txtRCoeff0.Text = "-4"
        ' With 4x - 4, the first quotient coefficient is 2/4, which is not whole, so the reduction
        ' is refused.
        Assert.Contains("Unable to reduce p(x)", Message(Sub() F.btnReduce.PerformClick()))
    End Sub

    <Fact>
    Public Sub DivisorTextLeavesOutZeroTermsAndUnitCoefficients()
        LoadPoly("0,-3,1,-5,1,-2")
        For Each divisor As String() In {({"2", "-1", "3"}), ({"0", "-1", "0"}), ({"1", "0", "1"})}
            F.txtRCoeff2.Text = divisor(0)
            F.txtRCoeff1.Text = divisor(1)
            F.txtRCoeff0.Text = divisor(2)
            Answer(Sub() F.btnReduce.PerformClick())
        Next
        ' -2x^5 + x^4 - 5x^3 + x^2 - 3x = (2x^2 - x + 3)(-x)(x^2 + 1). The divisor text drops zero
        ' terms and writes unit coefficients as a bare x or -x.
        Assert.Equal("Original Polynomial/(2x^2-x+3)/(-x)/(x^2+1)", F.txtCurrentPoly.Text)
        Evaluate("0", "1", "0", "0")
    End Sub

    <Fact>
    Public Sub DecodingSkipsEmptyPiecesAndForgetsTheLastFile()
        LoadPoly("-12,4,15,-5,-3,1")
        LoadPoly("-6,,11,-6,1,")
        ' Empty pieces are skipped, so this is the cubic again with no terms left over from the
        ' degree-five file. At 1: p = 0, p' = 3 - 12 + 11 = 2 and p'' = 6 - 12 = -6.
        Evaluate("1", "0", "2", "-6")
    End Sub

End Class
