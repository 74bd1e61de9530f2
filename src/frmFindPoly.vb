' A Windows form for a polynomial guessing exercise. It reads integer coefficients from a file
' transformed with a character key, then plots the polynomial and its first and second
' derivatives, evaluates them at a point, finds roots by bisection, divides out linear or
' quadratic factors, and checks the user's guessed coefficients against the loaded ones.
' Coefficients live in form-level arrays indexed by power. original_global_coeffs keeps the loaded
' set unchanged, while global_coeffs is the working copy that division replaces and restore copies
' back. Nearly every action goes through ddpoly, which leaves p, p' and p'' at one x in
' global_y_value. Each plot button runs Check_Limits, clear_graphics and plot, then sets
' global_repaint and global_which_to_repaint, because the Paint handler redraws only the stored
' paths and picks their colours from that flag.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing

Public Class frmFindPoly

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        F1 = Me

    End Sub

#End Region

#Region " Module Variable Declarations "
    Public mstrVersion As String = "1.06"
    Public mstrDATE As String = "March 6, 2005"
    ''' <summary>
    ''' Working coefficients indexed by power, so global_coeffs(i) multiplies x^i. The loaded
    ''' polynomial is copied here, and a successful division overwrites it with the quotient.
    ''' </summary>
    Dim global_coeffs(8) As Integer
    ''' <summary>
    ''' Divisor typed by the user, also indexed by power. Only entries 0 to 2 are filled, and
    ''' rglobal_degree says whether entry 2 takes part.
    ''' </summary>
    Dim rglobal_coeffs(8) As Integer
    ''' <summary>
    ''' Receives the quotient from poldiv, which btnReduce_Click then copies into global_coeffs.
    ''' </summary>
    Dim rglobal_coeffs_rem(8) As Integer
    ''' <summary>
    ''' Coefficients as read from the file. set_coeffs copies them back into global_coeffs and
    ''' Check_answer compares guesses against them, so reductions never change this array.
    ''' </summary>
    Dim original_global_coeffs(8) As Integer
    ''' <summary>
    ''' Set to 7 in the load handler and not changed afterwards, so evaluation, copying and plotting
    ''' work on indices 0 to 7.
    ''' </summary>
    Dim global_degree As Integer
    Dim rglobal_degree As Integer
    ''' <summary>
    ''' Filled by ddpoly: entry 0 holds p(x), entry 1 p'(x) and entry 2 p''(x) for the most recent
    ''' x.
    ''' </summary>
    Dim global_y_value(3) As Double
    ''' <summary>
    ''' Written by rtbis just before it returns True; callers read it only after a successful call.
    ''' </summary>
    Dim global_root As Double
    Dim global_x_upper_left As Integer
    Dim global_y_upper_left As Integer
    Dim global_x_lower_right As Integer
    Dim global_y_lower_right As Integer
    ''' <summary>
    ''' Maps world points (x, p(x)) to picture box pixels; rebuilt on each plot call from the
    ''' current window.
    ''' </summary>
    Dim World As Drawing2D.Matrix
    Dim SmoothingMode As Drawing2D.SmoothingMode
    ''' <summary>
    ''' Window of the latest plot. plot compares it with the text boxes to decide whether to wipe
    ''' the box, and the mouse-move handler uses it to turn pixels back into coordinates.
    ''' </summary>
    Dim global_Xmin As Single
    Dim global_Xmax As Single
    Dim global_Ymax As Single
    Dim global_Ymin As Single
    ''' <summary>
    ''' When False, the picture box Paint handler draws nothing. Plot handlers set it True after
    ''' plotting, and reset_text sets it False.
    ''' </summary>
    Dim global_repaint As Boolean
    ''' <summary>
    ''' Set True only after a curve is drawn without error, so coordinate tooltips appear only over
    ''' a drawn plot.
    ''' </summary>
    Dim global_show_coordinates As Boolean
    ''' <summary>
    ''' Chooses curve colours on repaint. Values 0, 1 and 2 paint every stored path red, blue or
    ''' green; 3 colours the stored paths in order red, blue, green.
    ''' </summary>
    Dim global_which_to_repaint As Integer
    ''' <summary>
    ''' Screenshot shared by the capture code, PrintBMP and the PrintPage handler, which draws it
    ''' while the preview dialog is open.
    ''' </summary>
    Dim bmp As Bitmap
    ''' <summary>
    ''' Bisection stops when |f| at an end or at the midpoint, or the gap between the two end
    ''' values, falls below this tolerance.
    ''' </summary>
    Private Const mdblACCURACY As Double = 0.0000000001
    ''' <summary>
    ''' Cap on bisection steps; 100 halvings shrink the bracket to its starting width divided by
    ''' 2^100.
    ''' </summary>
    Private Const mintMAXITERATIONS As Integer = 100
    ''' <summary>
    ''' Default plot window. Check_Limits clamps x to the range of the two x constants but only
    ''' defaults y; the strings are converted to numbers where used.
    ''' </summary>
    Private Const mstrXMIN As String = "-5"
    Private Const mstrXMAX As String = "5"
    Private Const mstrYMIN As String = "-10"
    Private Const mstrYMAX As String = "10"
#End Region

#Region " Alternative Paint Code "
    ''' <summary>
    ''' Curve paths already transformed to pixel coordinates, kept so the Paint handler can redraw
    ''' them. clear_graphics empties both lists.
    ''' </summary>
    Dim Plots As ArrayList = New ArrayList()
    ''' <summary>
    ''' Axis paths. Each plot call that passes its range check adds two, so plotting all three
    ''' curves stores six.
    ''' </summary>
    Dim Global_Axes As ArrayList = New ArrayList()
#End Region

#Region " Module API Calls for Print Screen "
    ''' <summary>
    ''' Win32 screen-copy functions declared with 32-bit handles, which is why the GDI+ handle is
    ''' passed as hds.ToInt32 below.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As Int32, ByVal x As Int32, ByVal y As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32, ByVal hSrcDC As Int32, ByVal xSrc As Int32, ByVal ySrc As Int32, ByVal dwRop As Int32) As Int32
    Private Declare Function GetDC Lib "user32" (ByVal hwnd As Int32) As Int32
    Private Declare Function ReleaseDC Lib "user32" (ByVal hwnd As Int32, ByVal hdc As Int32) As Int32
    Private Const SRCCOPY As Int32 = &HCC0020
#End Region

#Region " Module Code for Picture Box Tooltip "
    ''' <summary>
    ''' Tooltip over the picture box; the mouse-move handler replaces its text with the coordinates
    ''' under the pointer.
    ''' </summary>
    Private PictureBox1ToolTip As New ToolTip
#End Region

    ''' <summary>
    ''' Runs once when the form opens: refuses a second running copy, builds the help file path, and
    ''' seeds the plot window and flags before any file is loaded.
    ''' </summary>
    Private Sub frmFindPoly_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strName As String
        Dim strFileOnly As String
        Dim pProcess() As Process
        strName = Process.GetCurrentProcess.MainModule.ModuleName
        strFileOnly = System.IO.Path.GetFileNameWithoutExtension(strName)
        pProcess = System.Diagnostics.Process.GetProcessesByName(strFileOnly)
        ' More than one process with this executable's name means another copy is running, and End
        ' then stops the whole program.
        If pProcess.Length() > 1 Then
            MsgBox("Find Poly is already running.")
            End
        End If
        ' The help file is looked for in the current directory, the same directory the next line
        ' puts in front of the help namespace.
        If IO.File.Exists("Findpoly.chm") = False Then
            btnHelp.Enabled = False
        End If
        HelpProvider1.HelpNamespace = IO.Directory.GetCurrentDirectory + "\" + HelpProvider1.HelpNamespace
        global_degree = 7
        ' The string constants are converted implicitly to Single here.
        global_Xmin = mstrXMIN
        global_Ymin = mstrYMIN
        global_Xmax = mstrXMAX
        global_Ymax = mstrYMAX
        global_repaint = False
        global_show_coordinates = False
        ' Short delays make the coordinate tooltip follow the pointer closely.
        PictureBox1ToolTip.SetToolTip(PictureBox1, "New")
        PictureBox1ToolTip.AutoPopDelay = 500
        PictureBox1ToolTip.InitialDelay = 100
        PictureBox1ToolTip.ReshowDelay = 0
        PictureBox1ToolTip.ShowAlways = True
    End Sub

    Private Sub frmFindPoly_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
    End Sub

#Region " ScreenShot Code "
    ''' <summary>
    ''' Alt+P captures only the form's rectangle and Ctrl+P the whole primary screen; both go
    ''' straight to page setup and preview.
    ''' </summary>
    Private Sub frmFindPoly_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Alt + P
        If e.KeyCode = Keys.P And e.Alt Then
            bmp = CreateScreenshot(captureArea.Form)
            PrintBMP()
        End If
        ' Ctrl + P
        If e.KeyCode = Keys.P And e.Control Then
            bmp = CreateScreenshot(captureArea.Screen)
            PrintBMP()
        End If
    End Sub
    ''' <summary>
    ''' Redraws the stored paths whenever the picture box repaints, because drawing done in plot
    ''' through CreateGraphics is not kept by the control.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim P As Pen
        Dim z As System.Drawing.Drawing2D.GraphicsPath
        Dim gp As System.Drawing.Drawing2D.GraphicsPath
        Dim i As Integer
        If global_repaint = False Then
            Return
        End If
        P = New Pen(Color.Red, 2)
        SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        i = 0
        For Each gp In Plots
            ' With all three curves shown, the counter i follows the order in which plot(0),
            ' plot(1) and plot(2) stored the paths. For example, the second path is the first
            ' derivative and is drawn blue.
            If global_which_to_repaint = 3 Then
                If i = 0 Then
                    P.Color = Color.Red
                End If
                If i = 1 Then
                    P.Color = Color.Blue
                End If
                If i = 2 Then
                    P.Color = Color.Green
                End If
                i += 1
            Else
                If global_which_to_repaint = 0 Then
                    P.Color = Color.Red
                End If
                If global_which_to_repaint = 1 Then
                    P.Color = Color.Blue
                End If
                If global_which_to_repaint = 2 Then
                    P.Color = Color.Green
                End If
            End If
            e.Graphics.SmoothingMode = SmoothingMode
            e.Graphics.DrawPath(P, gp)
        Next gp
        ' Axes are drawn after the curves on repaint, so they lie on top.
        For Each z In Global_Axes
            P.Color = Color.Black
            e.Graphics.DrawPath(P, z)
        Next z
        P.Dispose()
    End Sub
#End Region

#Region " Exit Method "
    ''' <summary>
    ''' Closes only after a Yes answer; any other reply leaves the form open.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim intResponse As Integer
        intResponse = MsgBox("Are you sure you want to exit?", MsgBoxStyle.YesNo, "Find Poly")
        If intResponse = MsgBoxResult.Yes Then
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub
#End Region

#Region " Reading and Decoding Polynomial File "
    ''' <summary>
    ''' Loads a coefficient file and shows the polynomial. The order below matters: set_coeffs must
    ''' copy the decoded coefficients before anything evaluates them, and reset_defaults must
    ''' restore the window boxes before Check_Limits reads them.
    ''' </summary>
    Private Sub btnLoadPoly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadPoly.Click
        Dim strTheEntireFile As String
        Dim objReader As System.IO.StreamReader
        Dim extension As String
        OpenFileDialog1.DefaultExt = "fpw"
        OpenFileDialog1.Filter = "FindPoly Files (*.fpw)|*.fpw"
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        If OpenFileDialog1.FileName = "" Then
            Exit Sub
        End If
        ' A name whose last three characters are not fpw, in any letter case, is ignored; for
        ' example, C:\data\poly.FPW passes.
        extension = GetExtension(OpenFileDialog1.FileName)
        If LCase(extension) <> "fpw" Then
            Exit Sub
        End If
        print_poly("Got here")
        ' The whole file is read as one string and handed to Decode_Coefficients, which undoes the
        ' character transform before splitting.
        objReader = New System.IO.StreamReader(OpenFileDialog1.FileName)
        strTheEntireFile = objReader.ReadToEnd
        objReader.Close()
        objReader = Nothing
        Decode_Coefficients(strTheEntireFile)
        set_coeffs()
        txtFilename.Text = GetFileName(OpenFileDialog1.FileName)
        txtFilename.Text = txtFilename.Text.ToUpper()
        ' Enable_Choices also runs reset_text, which clears the results and the picture box and
        ' turns off repainting.
        Enable_Choices()
        reset_defaults()
        print_poly("A")
        draw_coordinate_system()
        ' When the check fails, the new polynomial stays loaded but is not drawn.
        If (Check_Limits() = False) Then
            Exit Sub
        End If
        clear_graphics()
        plot(0)
        ' Set after plot, so the Paint handler redraws the new red curve.
        global_repaint = True
        global_which_to_repaint = 0
        btnPlotPoly.Focus()
    End Sub
#End Region

#Region " Displays HELP File "
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub
#End Region

#Region " Evaluates Polynomial "
    ''' <summary>
    ''' One ddpoly call with nd = 2 gives p, p' and p'' at the typed x. Each is shown to four
    ''' decimals with trailing zeros trimmed, so 2.5000 shows as 2.5 and 3.0000 as 3.
    ''' </summary>
    Private Sub btnEvaluate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEvaluate.Click
        If IsNumeric(txtX.Text) = False Then
            txtX.Text = "0"
        End If
        ddpoly(global_coeffs, global_degree, CDbl(txtX.Text), 2)
        txtValuepx.Text = global_y_value(0).ToString("F4")
        txtValuepx.Text = strip_trailing_zeros(txtValuepx.Text)
        txtValue1st.Text = global_y_value(1).ToString("F4")
        txtValue1st.Text = strip_trailing_zeros(txtValue1st.Text)
        txtValue2nd.Text = global_y_value(2).ToString("F4")
        txtValue2nd.Text = strip_trailing_zeros(txtValue2nd.Text)
    End Sub
#End Region

#Region " Plots Original Polynomial "
    ''' <summary>
    ''' Same sequence as the other plot buttons: validate and clamp the window, empty the stored
    ''' paths, draw, then let Paint redraw in red.
    ''' </summary>
    Private Sub btnPlotPoly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlotPoly.Click
        If (Check_Limits() = False) Then
            Exit Sub
        End If
        clear_graphics()
        plot(0)
        global_repaint = True
        global_which_to_repaint = 0
    End Sub
#End Region

#Region " Finds Root of Polynomial "
    ''' <summary>
    ''' Looks for a root of p between the two typed bounds. rtbis receives them in ascending order
    ''' because reversed input is first swapped in the boxes.
    ''' </summary>
    Private Sub btnRoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoot.Click
        Dim temp_string As String
        txtRoot.Text = ""
        If IsNumeric(txtX_Left.Text) = False Then
            txtX_Left.Text = "0"
        End If
        If IsNumeric(txtX_Right.Text) = False Then
            txtX_Right.Text = "0"
        End If
        ' Bounds holding no number became "0" above, so two such boxes are caught here as equal.
        If CDbl(txtX_Left.Text) = CDbl(txtX_Right.Text) Then
            MsgBox("Left and right values must be different")
            Exit Sub
        End If
        If CDbl(txtX_Left.Text) > CDbl(txtX_Right.Text) Then
            temp_string = txtX_Left.Text
            txtX_Left.Text = txtX_Right.Text
            txtX_Right.Text = temp_string
        End If
        ' Type 0 tells rtbis to test p itself. It fails when p has the same sign at both ends or
        ' when bisection runs out of steps.
        If (rtbis(global_degree, global_coeffs, CDbl(txtX_Left.Text), CDbl(txtX_Right.Text), 0)) Then
            txtRoot.Text = global_root.ToString("F4")
            txtRoot.Text = strip_trailing_zeros(txtRoot.Text)
        Else
            txtRoot.Text = "Failed"
            Exit Sub
        End If
    End Sub
#End Region

#Region " Finds Root of First Derivative of Polynomial "
    ''' <summary>
    ''' Same as btnRoot_Click, but type 1 makes rtbis look for a zero of p', which marks a turning
    ''' point of p.
    ''' </summary>
    Private Sub btnRoot1st_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoot1st.Click
        Dim temp_string As String
        If IsNumeric(txtX_Left1st.Text) = False Then
            txtX_Left1st.Text = "0"
        End If
        If IsNumeric(txtX_Right1st.Text) = False Then
            txtX_Right1st.Text = "0"
        End If
        txtRoot1st.Text = ""
        If CDbl(txtX_Left1st.Text) = CDbl(txtX_Right1st.Text) Then
            MsgBox("Left and right values must be different")
            Exit Sub
        End If
        If CDbl(txtX_Left1st.Text) > CDbl(txtX_Right1st.Text) Then
            temp_string = txtX_Left1st.Text
            txtX_Left1st.Text = txtX_Right1st.Text
            txtX_Right1st.Text = temp_string
        End If
        If (rtbis(global_degree, global_coeffs, CDbl(txtX_Left1st.Text), CDbl(txtX_Right1st.Text), 1)) Then
            txtRoot1st.Text = global_root.ToString("F4")
            txtRoot1st.Text = strip_trailing_zeros(txtRoot1st.Text)
        Else
            txtRoot1st.Text = "Failed"
            Exit Sub
        End If
    End Sub
#End Region

#Region " Finds Root of Second Derivative of Polynomial "
    ''' <summary>
    ''' Type 2 makes rtbis look for a zero of p'', where the curve's bending can change direction.
    ''' </summary>
    Private Sub btnRoot2nd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoot2nd.Click
        Dim temp_string As String
        If IsNumeric(txtX_Left2nd.Text) = False Then
            txtX_Left2nd.Text = "0"
        End If
        If IsNumeric(txtX_Right2nd.Text) = False Then
            txtX_Right2nd.Text = "0"
        End If
        txtRoot2nd.Text = ""
        If CDbl(txtX_Left2nd.Text) = CDbl(txtX_Right2nd.Text) Then
            MsgBox("Left and right values must be different")
            Exit Sub
        End If
        If CDbl(txtX_Left2nd.Text) > CDbl(txtX_Right2nd.Text) Then
            temp_string = txtX_Left2nd.Text
            txtX_Left2nd.Text = txtX_Right2nd.Text
            txtX_Right2nd.Text = temp_string
        End If
        If (rtbis(global_degree, global_coeffs, CDbl(txtX_Left2nd.Text), CDbl(txtX_Right2nd.Text), 2)) Then
            txtRoot2nd.Text = global_root.ToString("F4")
            txtRoot2nd.Text = strip_trailing_zeros(txtRoot2nd.Text)
        Else
            txtRoot2nd.Text = "Failed"
            Exit Sub
        End If
    End Sub
#End Region

#Region " Reduces Given Polynomial by the Polynomial Given "
    ''' <summary>
    ''' Divides the working polynomial by a linear or quadratic divisor with integer coefficients.
    ''' When the division is exact, the quotient replaces the working polynomial and is plotted.
    ''' </summary>
    Private Sub btnReduce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReduce.Click
        Dim strP_of_X As String
        Dim x As Integer
        Dim i As Integer
        If IsNumeric(txtRCoeff0.Text) = False Then
            txtRCoeff0.Text = "0"
        End If
        If IsNumeric(txtRCoeff1.Text) = False Then
            txtRCoeff1.Text = "0"
        End If
        If IsNumeric(txtRCoeff2.Text) = False Then
            txtRCoeff2.Text = "0"
        End If
        ' A divisor with no x or x^2 term is only a constant and is refused.
        If CInt(txtRCoeff2.Text) = 0 And CInt(txtRCoeff1.Text) = 0 Then
            MsgBox("Please enter a polynomial")
            Exit Sub
        End If
        ' The x^2 coefficient decides the divisor degree. Entries 0, -3, 1 (x^2 - 3x) give degree
        ' 2, while 5, 2, 0 (2x + 5) give degree 1.
        If CInt(txtRCoeff2.Text) <> 0 Then
            rglobal_degree = 2
        Else
            rglobal_degree = 1
        End If
        rglobal_coeffs(0) = CInt(txtRCoeff0.Text)
        rglobal_coeffs(1) = CInt(txtRCoeff1.Text)
        rglobal_coeffs(2) = CInt(txtRCoeff2.Text)
        ' Leaves x at the highest power with a nonzero coefficient. When every coefficient is
        ' zero, the loop ends with x = -1.
        For x = global_degree To 0 Step -1
            If global_coeffs(x) <> 0 Then
                Exit For
            End If
        Next
        ' A divisor of higher degree than the working polynomial cannot divide it. An all-zero
        ' polynomial (x = -1) is refused here too.
        If rglobal_degree > x Then
            MsgBox("Unable to reduce p(x)")
            Exit Sub
        End If
        If (poldiv(x) = False) Then
            MsgBox("Unable to reduce p(x)")
            Exit Sub
        End If
        btnRestore.Enabled = True
        strP_of_X = construct_string()
        print_poly(strP_of_X)
        ' The label grows with each division, such as Original Polynomial/(x-1)/(x^2+1), until
        ' set_coeffs resets it.
        txtCurrentPoly.Text = txtCurrentPoly.Text + "/(" + strP_of_X + ")"
        For i = 0 To global_degree
            global_coeffs(i) = 0
        Next
        ' The quotient has degree x - rglobal_degree. Dividing a cubic (x = 3) by a quadratic
        ' fills entries 0 and 1; the rest stay zero from the loop above.
        For i = 0 To x - rglobal_degree
            global_coeffs(i) = rglobal_coeffs_rem(i)
        Next
        print_poly("B")
        ' reset_text clears the old results, which referred to the polynomial before division.
        reset_text()
        If (Check_Limits() = False) Then
            Exit Sub
        End If
        clear_graphics()
        plot(0)
        global_repaint = True
        global_which_to_repaint = 0
        btnPlotPoly.Focus()
    End Sub
#End Region

#Region " Restores Original Polynomial "
    ''' <summary>
    ''' Copies the loaded coefficients back over any quotient and redraws. set_coeffs also resets
    ''' the label to Original Polynomial.
    ''' </summary>
    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        set_coeffs()
        reset_text()
        If (Check_Limits() = False) Then
            Exit Sub
        End If
        clear_graphics()
        plot(0)
        global_repaint = True
        global_which_to_repaint = 0
        btnPlotPoly.Focus()
    End Sub
#End Region

#Region " Checks Given Polynomial with Original Polynomial "
    ''' <summary>
    ''' Each empty or non-numeric guess box counts as 0 before the guess is compared.
    ''' </summary>
    Private Sub btnGuess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuess.Click
        If IsNumeric(txtX7.Text) = False Then
            txtX7.Text = "0"
        End If
        If IsNumeric(txtX6.Text) = False Then
            txtX6.Text = "0"
        End If
        If IsNumeric(txtX5.Text) = False Then
            txtX5.Text = "0"
        End If
        If IsNumeric(txtX4.Text) = False Then
            txtX4.Text = "0"
        End If
        If IsNumeric(txtX3.Text) = False Then
            txtX3.Text = "0"
        End If
        If IsNumeric(txtX2.Text) = False Then
            txtX2.Text = "0"
        End If
        If IsNumeric(txtX1.Text) = False Then
            txtX1.Text = "0"
        End If
        If IsNumeric(txtX0.Text) = False Then
            txtX0.Text = "0"
        End If
        ' A guess of all zeros is refused rather than compared.
        If Anything_to_check() = False Then
            MsgBox("No polynomial to guess")
            Exit Sub
        Else
            Check_answer()
        End If
    End Sub
#End Region

#Region " Plots First Derivative of Polynomial "
    Private Sub btn1stDer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1stDer.Click
        If (Check_Limits() = False) Then
            Exit Sub
        End If
        clear_graphics()
        plot(1)
        global_repaint = True
        global_which_to_repaint = 1
    End Sub
#End Region

#Region " Plots Second Derivative of Polynomial "
    Private Sub btn2ndDer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2ndDer.Click
        If (Check_Limits() = False) Then
            Exit Sub
        End If
        clear_graphics()
        plot(2)
        global_repaint = True
        global_which_to_repaint = 2
    End Sub
#End Region

#Region " Clears Picture Box and Sets Flag "
    ''' <summary>
    ''' Blanks the box and forgets the stored paths. The repaint flag keeps its value, so a later
    ''' Paint finds nothing to draw.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        clear_graphics()
        global_show_coordinates = False
    End Sub
#End Region

#Region " Plots Original Polynomial and Its Derivatives "
    ''' <summary>
    ''' The first plot call may wipe the box if the window changed. The next two find the window
    ''' unchanged and draw over it, in the order 0, 1, 2 that repaint colouring relies on.
    ''' </summary>
    Private Sub btnPlotAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlotAll.Click
        If (Check_Limits() = False) Then
            Exit Sub
        End If
        clear_graphics()
        plot(0)
        plot(1)
        plot(2)
        global_repaint = True
        global_which_to_repaint = 3
    End Sub
#End Region

#Region " Shows Version Information "
    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        Dim dlg As frmAbout
        dlg = New frmAbout()
        dlg.ShowDialog(Me)
    End Sub
#End Region

#Region " Text Box Code for All Text Boxes "
    ''' <summary>
    ''' Warns when a '-' sits anywhere but first, and puts 0 back when the box is emptied. Setting
    ''' the text here raises this event again, which then finds 0 and changes nothing.
    ''' </summary>
    Private Sub txtX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtX.TextChanged
        If txtX.Text.IndexOf("-") = -1 Or txtX.Text.IndexOf("-") = 0 Then
        Else
            MsgBox("Invalid entry")
        End If
        If txtX.Text = "" Then
            txtX.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Lets through digits, control keys, a first '-' and a first '.', and swallows other keys. A
    ''' '-' can still be typed at any caret position, which is why the TextChanged handlers check
    ''' where it ended up.
    ''' </summary>
    Private Sub txtX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtX.KeyPress
        Dim ch As Char = e.KeyChar
        If Not (Char.IsDigit(ch) Or Char.IsControl(ch)) AndAlso Not (ch = "-" And txtX.Text.IndexOf("-") = -1) AndAlso Not (ch = "." And txtX.Text.IndexOf(".") = -1) Then
            e.Handled = True
        End If
        ' Enter evaluates at the typed x without pressing the button.
        If e.KeyChar = ChrW(13) Then
            btnEvaluate_Click(sender, e)
        End If
    End Sub

    Private Sub txtX_Left_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtX_Left.TextChanged, txtX_Right.TextChanged, txtX_Left1st.TextChanged, txtX_Right1st.TextChanged, txtX_Left2nd.TextChanged, txtX_Right2nd.TextChanged, txtRCoeff0.TextChanged, txtRCoeff1.TextChanged, txtRCoeff2.TextChanged, txtXMin.TextChanged, txtXMax.TextChanged, txtYMin.TextChanged, txtYMax.TextChanged, txtX3.TextChanged, txtX2.TextChanged, txtX1.TextChanged, txtX4.TextChanged, txtX5.TextChanged, txtX6.TextChanged, txtX7.TextChanged, txtX0.TextChanged
        ' For example, 3-2 becomes 32 after the warning.
        If CType(sender, TextBox).Text.IndexOf("-") = -1 Or CType(sender, TextBox).Text.IndexOf("-") = 0 Then
        Else
            MsgBox("Invalid entry")
            ' A '-' anywhere but first is refused by removing the '-' from the text.
            CType(sender, TextBox).Text = CType(sender, TextBox).Text.Replace("-", "")
        End If
    End Sub

    ''' <summary>
    ''' Enter in either bound box starts the root search for p.
    ''' </summary>
    Private Sub txtX_Left_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtX_Left.KeyPress, txtX_Right.KeyPress
        Dim ch As Char = e.KeyChar
        If Not (Char.IsDigit(ch) Or Char.IsControl(ch)) AndAlso Not (ch = "-" And CType(sender, TextBox).Text.IndexOf("-") = -1) AndAlso Not (ch = "." And CType(sender, TextBox).Text.IndexOf(".") = -1) Then
            e.Handled = True
        End If
        If e.KeyChar = ChrW(13) Then
            btnRoot_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Enter in a divisor box starts the division.
    ''' </summary>
    Private Sub txtRCoeff0_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRCoeff0.KeyPress, txtRCoeff1.KeyPress, txtRCoeff2.KeyPress
        Dim ch As Char = e.KeyChar
        If Not (Char.IsDigit(ch) Or Char.IsControl(ch)) AndAlso Not (ch = "-" And CType(sender, TextBox).Text.IndexOf("-") = -1) AndAlso Not (ch = "." And CType(sender, TextBox).Text.IndexOf(".") = -1) Then
            e.Handled = True
        End If
        If e.KeyChar = ChrW(13) Then
            btnReduce_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The window boxes filter keys the same way, but Enter does nothing special; the window is
    ''' read only when a plot runs.
    ''' </summary>
    Private Sub txtXMax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtXMin.KeyPress, txtXMax.KeyPress, txtYMin.KeyPress, txtYMax.KeyPress
        Dim ch As Char = e.KeyChar
        If Not (Char.IsDigit(ch) Or Char.IsControl(ch)) AndAlso Not (ch = "-" And CType(sender, TextBox).Text.IndexOf("-") = -1) AndAlso Not (ch = "." And CType(sender, TextBox).Text.IndexOf(".") = -1) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtX_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtX.Enter
    End Sub

    ''' <summary>
    ''' Enter in any guess box submits the guess.
    ''' </summary>
    Private Sub txtX0_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtX0.KeyPress, txtX1.KeyPress, txtX2.KeyPress, txtX3.KeyPress, txtX4.KeyPress, txtX5.KeyPress, txtX6.KeyPress, txtX7.KeyPress
        Dim ch As Char = e.KeyChar
        If Not (Char.IsDigit(ch) Or Char.IsControl(ch)) AndAlso Not (ch = "-" And CType(sender, TextBox).Text.IndexOf("-") = -1) AndAlso Not (ch = "." And CType(sender, TextBox).Text.IndexOf(".") = -1) Then
            e.Handled = True
        End If
        If e.KeyChar = ChrW(13) Then
            btnGuess_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Enter in these bound boxes searches for a zero of p'.
    ''' </summary>
    Private Sub txtX_Left1st_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtX_Left1st.KeyPress, txtX_Right1st.KeyPress
        Dim ch As Char = e.KeyChar
        If Not (Char.IsDigit(ch) Or Char.IsControl(ch)) AndAlso Not (ch = "-" And CType(sender, TextBox).Text.IndexOf("-") = -1) AndAlso Not (ch = "." And CType(sender, TextBox).Text.IndexOf(".") = -1) Then
            e.Handled = True
        End If
        If e.KeyChar = ChrW(13) Then
            btnRoot1st_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Enter in these bound boxes searches for a zero of p''.
    ''' </summary>
    Private Sub txtX_Left2nd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtX_Left2nd.KeyPress, txtX_Right2nd.KeyPress
        Dim ch As Char = e.KeyChar
        If Not (Char.IsDigit(ch) Or Char.IsControl(ch)) AndAlso Not (ch = "-" And CType(sender, TextBox).Text.IndexOf("-") = -1) AndAlso Not (ch = "." And CType(sender, TextBox).Text.IndexOf(".") = -1) Then
            e.Handled = True
        End If
        If e.KeyChar = ChrW(13) Then
            btnRoot2nd_Click(sender, e)
        End If
    End Sub
#End Region

#Region "Various Subroutines to Aid Main Line Code "
#Region " Resets Default Values On Form "
    ''' <summary>
    ''' Puts every input box back to its starting text: guesses and divisor 0, the window from the
    ''' constants, root brackets 0 to 1, and x = 0.
    ''' </summary>
    Private Sub reset_defaults()
        txtRCoeff2.Text = "0"
        txtRCoeff1.Text = "0"
        txtRCoeff0.Text = "0"
        txtX7.Text = "0"
        txtX6.Text = "0"
        txtX5.Text = "0"
        txtX4.Text = "0"
        txtX3.Text = "0"
        txtX2.Text = "0"
        txtX1.Text = "0"
        txtX0.Text = "0"
        txtXMin.Text = mstrXMIN
        txtYMin.Text = mstrYMIN
        txtXMax.Text = mstrXMAX
        txtYMax.Text = mstrYMAX
        txtX_Left.Text = "0"
        txtX_Right.Text = "1"
        txtX_Left1st.Text = "0"
        txtX_Right1st.Text = "1"
        txtX_Left2nd.Text = "0"
        txtX_Right2nd.Text = "1"
        txtX.Text = "0"
    End Sub
#End Region

#Region " Sets Coefficients to Deleted Original Ones "
    ''' <summary>
    ''' Copies only indices 0 to global_degree, so entry 8 of the loaded array never reaches the
    ''' working set.
    ''' </summary>
    Private Sub set_coeffs()
        Dim x As Integer
        For x = 0 To global_degree
            global_coeffs(x) = original_global_coeffs(x)
        Next
        txtCurrentPoly.Text = "Original Polynomial"
    End Sub
#End Region

#Region " Enables Buttons "
    ''' <summary>
    ''' Turns on the controls that need a loaded polynomial; Restore stays off until a division
    ''' succeeds.
    ''' </summary>
    Private Sub Enable_Choices()
        btnPlotPoly.Enabled = True
        btn1stDer.Enabled = True
        btn2ndDer.Enabled = True
        btnEvaluate.Enabled = True
        btnRoot.Enabled = True
        btnRoot1st.Enabled = True
        btnRoot2nd.Enabled = True
        btnReduce.Enabled = True
        btnRestore.Enabled = False
        btnGuess.Enabled = True
        btnPlotAll.Enabled = True
        btnRefresh.Enabled = True
        btnPrintScreen.Enabled = True
        txtRCoeff0.Enabled = True
        txtRCoeff1.Enabled = True
        txtRCoeff2.Enabled = True
        txtX0.Enabled = True
        txtX1.Enabled = True
        txtX2.Enabled = True
        txtX3.Enabled = True
        txtX4.Enabled = True
        txtX5.Enabled = True
        txtX6.Enabled = True
        txtX7.Enabled = True
        txtXMin.Enabled = True
        txtXMax.Enabled = True
        txtYMin.Enabled = True
        txtYMax.Enabled = True
        txtX.Enabled = True
        txtX_Left.Enabled = True
        txtX_Right.Enabled = True
        txtX_Left1st.Enabled = True
        txtX_Right1st.Enabled = True
        txtX_Left2nd.Enabled = True
        txtX_Right2nd.Enabled = True
        reset_text()
    End Sub
#End Region

#Region " Resets Text on Overall Form "
    ''' <summary>
    ''' Clears the picture box but keeps the stored paths. With the flag off, Paint leaves the box
    ''' blank until the next plot.
    ''' </summary>
    Private Sub reset_text()
        txtValuepx.Text = ""
        txtValue1st.Text = ""
        txtValue2nd.Text = ""
        txtRoot.Text = ""
        txtRoot1st.Text = ""
        txtRoot2nd.Text = ""
        Dim CurrentGraphic As Graphics
        CurrentGraphic = PictureBox1.CreateGraphics()
        CurrentGraphic.Clear(PictureBox1.BackColor)
        CurrentGraphic.Dispose()
        global_repaint = False
    End Sub
#End Region

#Region " Returns Flag Indicating That There is a Polynomial On Screen "
    ''' <summary>
    ''' CInt rounds each box, so a guess such as 0.4 counts as zero.
    ''' </summary>
    Private Function Anything_to_check() As Boolean
        If CInt(txtX7.Text) = 0 And CInt(txtX6.Text) = 0 And CInt(txtX5.Text) = 0 And CInt(txtX4.Text) = 0 And CInt(txtX3.Text) = 0 And CInt(txtX2.Text) = 0 And CInt(txtX1.Text) = 0 And CInt(txtX0.Text) = 0 Then
            Anything_to_check = False
        Else
            Anything_to_check = True
        End If
    End Function
#End Region

#Region " Check Answer Dialog Based on Given Polynomial "
    ''' <summary>
    ''' A guess matches only when coefficients 0 to 7 all equal the loaded ones after CInt rounding.
    ''' The working copy, reduced or not, plays no part.
    ''' </summary>
    Private Sub Check_answer()
        Dim dlg As FindPoly.frmResult
        Dim dlg2 As FindPoly.frmTryAgain
        dlg = New frmResult()
        dlg2 = New frmTryAgain()
        If original_global_coeffs(0) = CInt(txtX0.Text) And original_global_coeffs(1) = CInt(txtX1.Text) And original_global_coeffs(2) = CInt(txtX2.Text) And original_global_coeffs(3) = CInt(txtX3.Text) And original_global_coeffs(4) = CInt(txtX4.Text) And original_global_coeffs(5) = CInt(txtX5.Text) And original_global_coeffs(6) = CInt(txtX6.Text) And original_global_coeffs(7) = CInt(txtX7.Text) Then
            dlg.ShowDialog(Me)
        Else
            dlg2.ShowDialog(Me)
        End If
    End Sub
#End Region

#Region " Decodes Contents of FPW file "
    ''' <summary>
    ''' Undoes the file transform, then reads comma-separated integers, lowest power first: the n-th
    ''' non-empty field lands in original_global_coeffs(n - 1).
    ''' </summary>
    Private Sub Decode_Coefficients(ByVal text As String)
        text = Transform(text, "FindPoly")
        Dim i As Integer
        Dim piece As String
        Dim pieces() As String = text.Split(","c)
        ' A fresh nine-entry array of zeros, so a file with fewer fields leaves the higher powers
        ' at zero.
        ReDim original_global_coeffs(8)
        i = 0
        For Each piece In pieces
            ' Empty fields, as between two adjacent commas, are skipped and use no index, so at
            ' most nine non-empty fields fit the array.
            If piece.Length > 0 Then
                original_global_coeffs(i) = CInt(piece)
                i += 1
            End If
        Next piece
    End Sub
#End Region

#Region " Decode Routine "
    ''' <summary>
    ''' XORs each character of text with the character at the same position of key repeated to
    ''' text's length. XOR undoes itself, so one call both encodes and decodes. With an 8-character
    ''' key, the 9th character pairs with the key's 1st.
    ''' </summary>
    Private Function Transform(ByVal text As String, ByVal key As String) As String
        Dim i As Integer        ' loop control
        Dim disp As Integer      ' displacement
        Dim ekey As String = ""  ' extended key
        ' build extended key to same length as text
        Do While Len(ekey) < Len(text)
            ekey = ekey & key
        Loop
        ' Loop through to transform key using xor
        For i = 1 To Len(text)
            ' For i from 1 to Len(text), i Mod Len(text) equals i except at the last position,
            ' where it is 0 and is reset, so disp equals i throughout.
            disp = i Mod Len(text)
            If disp = 0 Then
                disp = Len(text)
            End If
            ' The result is built on the function's initially unset return value, which string
            ' concatenation treats as empty.
            Transform = Transform & Chr(Asc(Mid(text, i, 1)) Xor Asc(Mid(ekey, disp, 1)))
        Next i
    End Function
#End Region

#Region " Remove Trailing 0's After the Decimal Point "
    ''' <summary>
    ''' Trims zeros only when a decimal point is present, so 100 stays 100 while 2.5000 becomes 2.5
    ''' and 3.0000 becomes 3.
    ''' </summary>
    Private Function strip_trailing_zeros(ByVal text As String) As String
        Dim fraction As Integer
        fraction = text.IndexOf(".")
        If fraction = -1 Then
            Return (text)
        End If
        ' The loop stops at the '.' at the latest, since it is not a zero.
        Do While text.Substring(text.Length - 1, 1) = "0"
            text = text.Substring(0, text.Length - 1)
        Loop
        If text.Substring(text.Length - 1, 1) = "." Then
            text = text.Substring(0, text.Length - 1)
        End If
        Return (text)
    End Function
#End Region

#Region " Constructs a String Based on Polynomial "
    ''' <summary>
    ''' Builds text for the divisor in rglobal_coeffs, dropping zero terms and writing unit
    ''' coefficients as x or -x. Entries 2, -3 at degree 1 give -3x+2, and 0, -1, 1 at degree 2 give
    ''' x^2-x.
    ''' </summary>
    Private Function construct_string() As String
        Dim coeff2 As String
        Dim coeff1 As String
        Dim coeff0 As String
        Dim P_of_X As String
        ' The leading term gets no '+' because it comes first; later terms get '+' when positive.
        If rglobal_degree = 1 Then
            If rglobal_coeffs(1) = 1 Then
                coeff1 = "x"
            Else
                If rglobal_coeffs(1) = -1 Then
                    coeff1 = "-x"
                Else
                    coeff1 = CStr(rglobal_coeffs(1)) + "x"
                End If
            End If
            If rglobal_coeffs(0) = 0 Then
                coeff0 = ""
            Else
                If rglobal_coeffs(0) > 0 Then
                    coeff0 = "+" + CStr(rglobal_coeffs(0))
                Else
                    coeff0 = CStr(rglobal_coeffs(0))
                End If
            End If
            P_of_X = coeff1 + coeff0
        End If
        If rglobal_degree = 2 Then
            If rglobal_coeffs(2) = 1 Then
                coeff2 = "x^2"
            Else
                If rglobal_coeffs(2) = -1 Then
                    coeff2 = "-x^2"
                Else
                    coeff2 = CStr(rglobal_coeffs(2)) + "x^2"
                End If
            End If
            If rglobal_coeffs(1) = 0 Then
                coeff1 = ""
            Else
                If rglobal_coeffs(1) = 1 Then
                    coeff1 = "+x"
                Else
                    If rglobal_coeffs(1) = -1 Then
                        coeff1 = "-x"
                    Else
                        If rglobal_coeffs(1) > 0 Then
                            coeff1 = "+" + CStr(rglobal_coeffs(1)) + "x"
                        Else
                            coeff1 = CStr(rglobal_coeffs(1)) + "x"
                        End If
                    End If
                End If
            End If
            If rglobal_coeffs(0) = 0 Then
                coeff0 = ""
            Else
                If rglobal_coeffs(0) > 0 Then
                    coeff0 = "+" + CStr(rglobal_coeffs(0))
                Else
                    coeff0 = CStr(rglobal_coeffs(0))
                End If
            End If
            P_of_X = coeff2 + coeff1 + coeff0
        End If
        print_poly(P_of_X)
        Return (P_of_X)
    End Function
#End Region

#Region " Evaluates Polynomial and Its Derivatives "
    ''' <summary>
    ''' Evaluates the polynomial, with coeffs(i) on x^i, and its first nd derivatives at x in a
    ''' Horner-style scheme. Entry 0 accumulates p, and each entry k is built from entry k-1, so
    ''' before the final loop entry k holds the k-th derivative divided by k!.
    ''' </summary>
    Private Sub ddpoly(ByVal coeffs() As Integer, ByVal degree As Integer, ByVal x As Double, ByVal nd As Integer)
        Dim i As Integer
        Dim k As Integer
        Dim min As Integer
        Dim constant As Double
        constant = 1
        ' Starts from the leading coefficient; the others are folded in from degree - 1 down to 0.
        global_y_value(0) = coeffs(degree)
        ' Sets results to 0
        For i = 1 To nd
            global_y_value(i) = 0
        Next i
        ' Runs through setting results
        For i = degree - 1 To 0 Step -1
            ' Picks how many derivative entries to update for each coefficient. With the degree of
            ' 7 that callers pass and nd at most 2, the first branch is taken and entries nd down
            ' to 1 are updated.
            If nd < degree - 1 Then
                min = nd
            Else
                min = degree - i
            End If
            ' k runs downward so each entry reads entry k-1 before that entry is updated in this
            ' step. For p = x^2 at x = 3 with nd = 2, the entries end as 9, 6 and 1, and the last
            ' loop turns the 1 into 2.
            For k = min To 1 Step -1
                global_y_value(k) = global_y_value(k) * x + global_y_value(k - 1)
            Next k
            global_y_value(0) = global_y_value(0) * x + coeffs(i)
        Next i
        ' Multiply by appropriate constant to come up with derivative
        For i = 2 To nd
            constant *= i
            global_y_value(i) = global_y_value(i) * constant
        Next i
    End Sub
#End Region

#Region " Reduces Polynomial "
    ''' <summary>
    ''' Long division on integers of the working polynomial, up to the given degree, by
    ''' rglobal_coeffs. It succeeds only when every step divides exactly and no remainder is left.
    ''' </summary>
    Private Function poldiv(ByVal degree As Integer) As Boolean
        Dim i, k As Integer
        Dim r(8) As Integer
        Dim s(8) As Integer
        ' Sets intial value for remainder
        For i = 0 To degree
            r(i) = global_coeffs(i)
            s(i) = 0
        Next i
        ' Now do the reduction
        For k = degree - rglobal_degree To 0 Step -1
            ' Can the whole number be dived?
            s(k) = CInt(r(rglobal_degree + k) / rglobal_coeffs(rglobal_degree))
            ' CInt rounds the quotient, and multiplying back catches an inexact step. A leading 3
            ' over a leading 2 rounds to 2, and 2 × 2 is not 3, so the division fails.
            If (s(k) * rglobal_coeffs(rglobal_degree)) <> r(rglobal_degree + k) Then
                ' Can't divide evenly, so get outta here
                Return False
            End If
            ' Calculates the coefficients for s
            For i = rglobal_degree + k - 1 To k Step -1
                ' Subtracts s(k) times the divisor from r at the matching powers; the top power
                ' was just cancelled and is skipped. Tracing x^2 - 1 over x - 1: s(1) = 1 leaves
                ' r(1) = 1, then s(0) = 1 leaves r(0) = 0, giving quotient x + 1.
                r(i) = r(i) - s(k) * rglobal_coeffs(i - k)
            Next i
        Next k
        ' Zero out the remainder
        For i = rglobal_degree To degree
            ' Powers from rglobal_degree up have been cancelled by the steps above and are zeroed
            ' outright; what remains below is the true remainder.
            r(i) = 0
        Next i
        ' Verify that everything's zero
        For i = 0 To degree
            ' Any nonzero entry means a remainder, so the divisor is not a factor.
            If (r(i) <> 0) Then
                Return False
            End If
        Next i
        ' Load the quotient
        For i = 0 To degree
            ' Quotient entries above degree - rglobal_degree are still zero from the first loop.
            rglobal_coeffs_rem(i) = s(i)
        Next i
        Return True
    End Function
#End Region

#Region " Roots of Polynomial, Its Derivatives "
    ''' <summary>
    ''' Finds a zero of p (type 0), p' (type 1) or p'' (type 2) between x1 and x2 by halving the
    ''' bracket while keeping a sign change inside it. The root is left in global_root.
    ''' </summary>
    Private Function rtbis(ByVal degree As Integer, ByVal coefs() As Integer, ByVal x1 As Double, ByVal x2 As Double, ByVal type As Integer) As Boolean
        Dim intnum As Integer ' Number of iterations
        Dim deltax As Double ' Root of bisection
        Dim fmid As Double ' Function value at deltax
        Dim f As Double ' Value of x1 in function
        Dim fx As Double ' Value of x2 in function
        ddpoly(coefs, degree, x1, type)
        f = global_y_value(type)
        ' Root already?
        If (Math.Abs(f) < mdblACCURACY) Then
            global_root = x1
            Return True
        End If
        ' Try other end
        ddpoly(coefs, degree, x2, type)
        fx = global_y_value(type)
        If (Math.Abs(fx) < mdblACCURACY) Then
            global_root = x2
            Return True
        End If
        ' No roots in interval
        If (f * fx > 0) Then
            Return False
        End If
        For intnum = 1 To mintMAXITERATIONS
            deltax = 0.5 * (x1 + x2) ' Find midpoint
            ddpoly(coefs, degree, deltax, type) ' Evaluate, check for convergence
            fmid = global_y_value(type)
            If (Math.Abs(fmid) < mdblACCURACY) Then
                global_root = deltax
                Return True
            End If
            ' Bisect
            If (f * fmid < 0.0) Then
                ' The half whose ends still differ in sign is kept, and f and fx go on holding the
                ' function values at x1 and x2.
                fx = fmid
                x2 = deltax
            Else
                f = fmid
                x1 = deltax
            End If
            ' If bracket converged, then found root
            If (Math.Abs(f - fx) < mdblACCURACY) Then
                ' The two end values are within tolerance of each other, so the latest midpoint is
                ' returned.
                global_root = deltax
                Return True
            End If
        Next intnum
        Return False ' Too many iterations
    End Function
#End Region

#Region " Returns Filename (formatted) "
    ''' <summary>
    ''' Strips the folder and everything from the first '.' onward; C:\data\cubic.v2.fpw gives
    ''' cubic.
    ''' </summary>
    Private Function GetFileName(ByVal flname As String) As String
        Dim intLen As Integer
        Dim x As Integer
        Dim sname As String
        intLen = 0
        For x = 1 To Len(flname)
            If Mid(flname, x, 1) = "\" Then
                intLen = x
            End If
        Next
        sname = Microsoft.VisualBasic.Right(flname, Len(flname) - intLen)
        intLen = InStr(sname, ".")
        If Not intLen = 0 Then
            sname = Microsoft.VisualBasic.Left(sname, intLen - 1)
        End If
        Return sname
    End Function
#End Region

#Region " Returns File Extension "
    ''' <summary>
    ''' Returns the last three characters of the name after the last backslash whenever it holds a
    ''' '.'. For example, poly.fpw gives fpw, and a name with no dot gives an empty result.
    ''' </summary>
    Private Function GetExtension(ByVal flname As String) As String
        Dim intLen As Integer
        Dim x As Integer
        Dim sname As String
        intLen = 0
        For x = 1 To Len(flname)
            If Mid(flname, x, 1) = "\" Then
                intLen = x
            End If
        Next
        sname = Microsoft.VisualBasic.Right(flname, Len(flname) - intLen)
        intLen = InStr(sname, ".")
        If intLen <> 0 Then
            sname = Microsoft.VisualBasic.Right(sname, 3)
        Else
            sname = ""
        End If
        Return sname
    End Function
#End Region

#Region " Checks Plot Range of Plot For Acceptance Upwards "
    ''' <summary>
    ''' Validates the plot window and may rewrite the four boxes: non-numbers become 0, reversed
    ''' pairs are swapped, and x is clamped to the range of the x constants. Returns False when a
    ''' pair is equal or x has no width left.
    ''' </summary>
    Private Function Check_Limits() As Boolean
        Dim temp_string As String
        If IsNumeric(txtXMin.Text) = False Then
            txtXMin.Text = "0"
        End If
        If IsNumeric(txtXMax.Text) = False Then
            txtXMax.Text = "0"
        End If
        If IsNumeric(txtYMin.Text) = False Then
            txtYMin.Text = "0"
        End If
        If IsNumeric(txtYMax.Text) = False Then
            txtYMax.Text = "0"
        End If
        ' Two blank x boxes both become 0 above and are refused here.
        If CDbl(txtXMin.Text) = CDbl(txtXMax.Text) Or CDbl(txtYMin.Text) = CDbl(txtYMax.Text) Then
            MsgBox("Minimum and maximum values must be different")
            Check_Limits = False
        Else
            If CDbl(txtXMin.Text) > CDbl(txtXMax.Text) Then
                temp_string = txtXMin.Text
                txtXMin.Text = txtXMax.Text
                txtXMax.Text = temp_string
            End If
            If CDbl(txtYMin.Text) > CDbl(txtYMax.Text) Then
                temp_string = txtYMin.Text
                txtYMin.Text = txtYMax.Text
                txtYMax.Text = temp_string
            End If
            ' Only x is clamped; y is free, so a YMax of 1000 is kept.
            If CDbl(txtXMin.Text) < CDbl(mstrXMIN) Then
                txtXMin.Text = mstrXMIN
            End If
            If CDbl(txtXMax.Text) > CDbl(mstrXMAX) Then
                txtXMax.Text = mstrXMAX
            End If
            ' A range that does not reach inside -5 to 5 is left empty or reversed by the clamping.
            If CDbl(txtXMin.Text) >= CDbl(txtXMax.Text) Then
                MsgBox("Minimum x must be less than 5 and maximum x more than -5")
                Return False
            End If
            Check_Limits = True
        End If
    End Function
#End Region

#Region " Clears Out Picture Box "
    ''' <summary>
    ''' Unlike reset_text, this also forgets the stored paths, so a later Paint draws only what the
    ''' next plot call adds.
    ''' </summary>
    Private Sub clear_graphics()
        Dim CurrentGraphic As Graphics
        CurrentGraphic = PictureBox1.CreateGraphics()
        CurrentGraphic.Clear(PictureBox1.BackColor)
        CurrentGraphic.Dispose()
        Plots.Clear()
        Global_Axes.Clear()
    End Sub
#End Region

#Region " Draws coordinate system "
    Private Sub draw_coordinate_system()
    End Sub
#End Region

#Region " Plots Given Polynomial "
    ''' <summary>
    ''' Draws the axes and the curve of p (type 0), p' (type 1) or p'' (type 2) straight onto the
    ''' picture box and stores the transformed paths for repaint. It reads the window boxes through
    ''' implicit conversions, so Check_Limits must run first to make them numeric.
    ''' </summary>
    Private Sub plot(ByVal type As Integer)
        Dim Xfirst As Single
        Dim Yfirst As Single
        Dim gp3 As New System.Drawing.Drawing2D.GraphicsPath
        Dim Xmin, Ymin, Xmax, Ymax, Y, Xnext, Ynext As Single
        Dim gp As New System.Drawing.Drawing2D.GraphicsPath
        Dim gp2 As New System.Drawing.Drawing2D.GraphicsPath
        Dim PixSize As Integer
        Dim CurrentGraphic As Graphics
        Dim Pline As Pen
        Dim x_increment, X_count As Double
        Pline = Nothing
        PixSize = 2
        ' Obtain window info
        CurrentGraphic = PictureBox1.CreateGraphics()
        Ymin = txtYMin.Text
        Ymax = txtYMax.Text
        Xmin = txtXMin.Text
        Xmax = txtXMax.Text
        ' The box is wiped only when the window changed since the last plot, which lets several
        ' plot calls in a row share one picture.
        If global_Xmin = Xmin And global_Xmax = Xmax And global_Ymin = Ymin And global_Ymax = Ymax Then
        Else
            CurrentGraphic.Clear(PictureBox1.BackColor)
            global_Xmin = Xmin
            global_Ymin = Ymin
            global_Xmax = Xmax
            global_Ymax = Ymax
        End If
        ' This first pass only checks that the values fit in Single. CSng gives infinity for
        ' values beyond that range, and the plot then stops before anything is drawn.
        For X_count = Xmin To Xmax Step (Xmax - Xmin) / (PictureBox1.Width - 2)
            ddpoly(global_coeffs, global_degree, X_count, type)
            Y = CSng(global_y_value(type))
            If Double.IsInfinity(Y) Or Double.IsNaN(Y) Then
                MsgBox("Can't plot this function in the specified range!")
                CurrentGraphic.Dispose()
                Exit Sub
            End If
        Next X_count
        ' Transformation changes from image to world coordinates.
        ' Changes world coordinates.
        World = New Drawing2D.Matrix
        ' Scale and then Translate (prepended by default) send a world point (x, y) to ((x -
        ' Xmin)·sx, (y - Ymax)·sy), with sy negative so that y grows upward. A 402-pixel-wide box
        ' over -5..5 gives sx = 40, and x = 0 lands at pixel 200.
        World.Scale((PictureBox1.Width - 2) / (Xmax - Xmin), (-(PictureBox1.Height - 2)) / (Ymax - Ymin))
        World.Translate(-Xmin, -Ymax)
        ' Start things rolling
        gp3.AddLine(New PointF(Xmin, 0), New PointF(Xmax, 0))
        ' The axes are the lines y = 0 and x = 0 across the window, built in world coordinates and
        ' transformed like the curve.
        gp2.AddLine(New PointF(0, Ymax), New PointF(0, Ymin))
        If type = 0 Then
            Pline = New Pen(Color.Red, PixSize)
        End If
        If type = 1 Then
            Pline = New Pen(Color.Blue, PixSize)
        End If
        If type = 2 Then
            Pline = New Pen(Color.Green, PixSize)
        End If
        ' The path starts at (Xmin, p(Xmin)), so the first AddLine below joins that point to
        ' itself.
        Xfirst = Xmin
        ddpoly(global_coeffs, global_degree, Xmin, type)
        Yfirst = CSng(global_y_value(type))
        ' About one sample per pixel column: 10 units over a 401-pixel-wide box step by 0.025.
        x_increment = (Xmax - Xmin) / (PictureBox1.Width - 1)
        For X_count = Xmin To Xmax Step x_increment
            Xnext = CSng(X_count)
            ddpoly(global_coeffs, global_degree, X_count, type)
            Ynext = CSng(global_y_value(type))
            ' Points beyond five times the window limits are skipped, and the next kept point is
            ' joined to the last kept one. With y from -10 to 10, only values in -50..50 enter the
            ' path.
            If Ynext <= 5 * Abs(Ymax) And Ynext >= -5 * Abs(Ymin) Then
                gp.AddLine(Xfirst, Yfirst, Xnext, Ynext)
                Xfirst = Xnext
                Yfirst = Ynext
            End If
        Next X_count
        SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        CurrentGraphic.SmoothingMode = SmoothingMode
        ' Both axis paths are stored in Global_Axes even if the curve below fails to draw.
        gp3.Transform(World)
        Pline.Color = Color.Black
        CurrentGraphic.DrawPath(Pline, gp3)
        Global_Axes.Add(gp3)
        ' Transform all of the points
        gp2.Transform(World)
        Pline.Color = Color.Black
        CurrentGraphic.DrawPath(Pline, gp2)
        Global_Axes.Add(gp2)
        If type = 0 Then
            Pline.Color = Color.Red
        End If
        If type = 1 Then
            Pline.Color = Color.Blue
        End If
        If type = 2 Then
            Pline.Color = Color.Green
        End If
        gp.Transform(World)
        ' A drawing error from huge coordinates is reported rather than raised. The curve is then
        ' not stored and coordinate display stays off, while Finally releases the graphics and the
        ' pen in both cases.
        Try
            CurrentGraphic.DrawPath(Pline, gp)
            Plots.Add(gp)
            global_show_coordinates = True
        Catch ex As Exception
            MsgBox("Numbers too large. Cannot draw")
        Finally
            CurrentGraphic.Dispose()
            Pline.Dispose()
        End Try
    End Sub
#End Region

#Region " Displays Coordinates of Current Point "
    ''' <summary>
    ''' Turns the pointer position into world coordinates using the window of the last plot. Over a
    ''' 400 by 400 box with x -5..5 and y -10..10, pixel (200, 100) shows 0.000,5.000.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim x_disp, y_disp As Single
        Dim x_str, y_str As String
        If global_show_coordinates = False Then
            PictureBox1ToolTip.SetToolTip(PictureBox1, "")
            Exit Sub
        End If
        x_disp = (global_Xmax - global_Xmin) * e.X / PictureBox1.Width + global_Xmin
        y_disp = -(global_Ymax - global_Ymin) * e.Y / PictureBox1.Height + global_Ymax
        x_str = FormatNumber(x_disp, 3)
        y_str = FormatNumber(y_disp, 3)
        PictureBox1ToolTip.SetToolTip(PictureBox1, x_str + "," + y_str)
    End Sub
#End Region

#Region "  ScreenShot Module "
    Enum captureArea As Integer
        Form = 0
        Screen = 1
    End Enum
    ''' <summary>
    ''' Copies screen pixels into a new bitmap: the form's rectangle for Form, otherwise the primary
    ''' screen. The bitmap is sized to the rectangle's Right and Bottom, so a 400 by 300 form at
    ''' (100, 50) gives a 500 by 350 bitmap whose top-left 400 by 300 holds the image.
    ''' </summary>
    Function CreateScreenshot(ByVal Capture As captureArea) As Bitmap
        Dim ctrlRect As Rectangle
        Dim CTRL_screenshot As Bitmap
        If Capture = captureArea.Form Then
            ctrlRect = New Rectangle(Me.Left, Me.Top, Me.Width, Me.Height)
        Else
            ctrlRect = Screen.PrimaryScreen.Bounds
        End If
        CTRL_screenshot = New Bitmap(ctrlRect.Right, ctrlRect.Bottom)
        Dim Graph As Graphics = Graphics.FromImage(CTRL_screenshot)
        Dim hdw As Int32
        Dim hds As IntPtr
        ' GetDC(0) returns the device context of the whole screen. Both handles are given back,
        ' through ReleaseHdc and ReleaseDC, before the Graphics is disposed.
        hdw = GetDC(0)
        hds = Graph.GetHdc
        If Capture = captureArea.Form Then
            BitBlt(hds.ToInt32, 0, 0, ctrlRect.Width, ctrlRect.Height, hdw, Me.Left, Me.Top, SRCCOPY)
        Else
            BitBlt(hds.ToInt32, 0, 0, ctrlRect.Right, ctrlRect.Bottom, hdw, Screen.PrimaryScreen.Bounds.Left, Screen.PrimaryScreen.Bounds.Top, SRCCOPY)
        End If
        Graph.ReleaseHdc(hds)
        ReleaseDC(0, hdw)
        Graph.Dispose()
        Return CTRL_screenshot
    End Function
    Private Sub btnPrintScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintScreen.Click
        bmp = CreateScreenshot(captureArea.Form)
        PrintBMP()
    End Sub
    ''' <summary>
    ''' Shows page setup and then a print preview of bmp. PD_PrintPage draws the image while the
    ''' preview dialog is open, so bmp is disposed only after ShowDialog returns.
    ''' </summary>
    Private Sub PrintBMP()
        PD = New Printing.PrintDocument()
        Dim psdlg As New System.Windows.Forms.PageSetupDialog
        psdlg.PageSettings = PD.DefaultPageSettings
        If psdlg.ShowDialog = DialogResult.OK Then
            Dim ppvw As New System.Windows.Forms.PrintPreviewDialog
            ppvw.Document = PD
            ppvw.ShowDialog()
        End If
        ' Disposed whether or not page setup was confirmed, so each print request needs a fresh
        ' capture.
        bmp.Dispose()
    End Sub
    ''' <summary>
    ''' WithEvents lets PD_PrintPage handle PrintPage for whichever document PrintBMP created last.
    ''' </summary>
    Private WithEvents PD As System.Drawing.Printing.PrintDocument
    Private Sub PD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD.PrintPage
        ' Centres the image on the page but never past the left or top edge. A page 850 wide and
        ' an image 500 wide give x = 175; an image 1000 wide gives 0.
        Dim x As Integer = Math.Max(0, (e.PageSettings.Bounds.Width - bmp.Width) / 2)
        Dim y As Integer = Math.Max(0, (e.PageSettings.Bounds.Height - bmp.Height) / 2)
        e.Graphics.DrawImage(bmp, x, y)
    End Sub
#End Region
#End Region

#Region " Used To Print Information To Various Forms "

    Public Sub print_poly(ByVal id As String)
    End Sub
#End Region

End Class
