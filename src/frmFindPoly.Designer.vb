Partial Class frmFindPoly
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnLoadPoly As System.Windows.Forms.Button
    Friend WithEvents txtFilename As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnPlotPoly As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCurrentPoly As System.Windows.Forms.TextBox
    Friend WithEvents btn1stDer As System.Windows.Forms.Button
    Friend WithEvents btn2ndDer As System.Windows.Forms.Button
    Friend WithEvents btnEvaluate As System.Windows.Forms.Button
    Friend WithEvents btnRoot As System.Windows.Forms.Button
    Friend WithEvents btnRoot1st As System.Windows.Forms.Button
    Friend WithEvents btnRoot2nd As System.Windows.Forms.Button
    Friend WithEvents btnReduce As System.Windows.Forms.Button
    Friend WithEvents btnRestore As System.Windows.Forms.Button
    Friend WithEvents btnGuess As System.Windows.Forms.Button
    Friend WithEvents txtX As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtValuepx As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtValue1st As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtValue2nd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRoot As System.Windows.Forms.TextBox
    Friend WithEvents txtRoot1st As System.Windows.Forms.TextBox
    Friend WithEvents txtRoot2nd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRCoeff2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRCoeff1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRCoeff0 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtXMin As System.Windows.Forms.TextBox
    Friend WithEvents txtXMax As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtYMin As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtYMax As System.Windows.Forms.TextBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPlotAll As System.Windows.Forms.Button
    Friend WithEvents btnPrintScreen As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtX3 As System.Windows.Forms.TextBox
    Friend WithEvents txtX2 As System.Windows.Forms.TextBox
    Friend WithEvents txtX1 As System.Windows.Forms.TextBox
    Friend WithEvents txtX0 As System.Windows.Forms.TextBox
    Friend WithEvents txtX4 As System.Windows.Forms.TextBox
    Friend WithEvents txtX5 As System.Windows.Forms.TextBox
    Friend WithEvents txtX6 As System.Windows.Forms.TextBox
    Friend WithEvents txtX7 As System.Windows.Forms.TextBox
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents txtX_Left As System.Windows.Forms.TextBox
    Friend WithEvents txtX_Right As System.Windows.Forms.TextBox
    Friend WithEvents txtX_Left1st As System.Windows.Forms.TextBox
    Friend WithEvents txtX_Right1st As System.Windows.Forms.TextBox
    Friend WithEvents txtX_Left2nd As System.Windows.Forms.TextBox
    Friend WithEvents txtX_Right2nd As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFindPoly))
        Me.btnLoadPoly = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtFilename = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnPlotPoly = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCurrentPoly = New System.Windows.Forms.TextBox()
        Me.btn1stDer = New System.Windows.Forms.Button()
        Me.btn2ndDer = New System.Windows.Forms.Button()
        Me.btnEvaluate = New System.Windows.Forms.Button()
        Me.btnRoot = New System.Windows.Forms.Button()
        Me.btnRoot1st = New System.Windows.Forms.Button()
        Me.btnRoot2nd = New System.Windows.Forms.Button()
        Me.btnReduce = New System.Windows.Forms.Button()
        Me.btnRestore = New System.Windows.Forms.Button()
        Me.btnGuess = New System.Windows.Forms.Button()
        Me.txtX = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtValuepx = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtValue1st = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtValue2nd = New System.Windows.Forms.TextBox()
        Me.txtX_Left = New System.Windows.Forms.TextBox()
        Me.txtX_Right = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnPlotAll = New System.Windows.Forms.Button()
        Me.txtYMin = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtYMax = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtXMax = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtXMin = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtRoot = New System.Windows.Forms.TextBox()
        Me.txtX_Left1st = New System.Windows.Forms.TextBox()
        Me.txtX_Right1st = New System.Windows.Forms.TextBox()
        Me.txtRoot1st = New System.Windows.Forms.TextBox()
        Me.txtX_Left2nd = New System.Windows.Forms.TextBox()
        Me.txtX_Right2nd = New System.Windows.Forms.TextBox()
        Me.txtRoot2nd = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtRCoeff2 = New System.Windows.Forms.TextBox()
        Me.txtRCoeff1 = New System.Windows.Forms.TextBox()
        Me.txtRCoeff0 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtX6 = New System.Windows.Forms.TextBox()
        Me.txtX7 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtX5 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtX4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtX3 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtX2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtX1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtX0 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.btnPrintScreen = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnLoadPoly
        '
        Me.btnLoadPoly.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoadPoly.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadPoly.Location = New System.Drawing.Point(8, 8)
        Me.btnLoadPoly.Name = "btnLoadPoly"
        Me.btnLoadPoly.Size = New System.Drawing.Size(128, 23)
        Me.btnLoadPoly.TabIndex = 0
        Me.btnLoadPoly.Text = "Lo&ad Polynomial"
        Me.ToolTip1.SetToolTip(Me.btnLoadPoly, "Loads a file of the type *.fpw")
        '
        'txtFilename
        '
        Me.txtFilename.Location = New System.Drawing.Point(216, 8)
        Me.txtFilename.Name = "txtFilename"
        Me.txtFilename.ReadOnly = True
        Me.txtFilename.Size = New System.Drawing.Size(144, 23)
        Me.txtFilename.TabIndex = 1
        Me.txtFilename.TabStop = False
        Me.txtFilename.Text = ""
        Me.txtFilename.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(144, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "File Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPlotPoly
        '
        Me.btnPlotPoly.Enabled = False
        Me.btnPlotPoly.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPlotPoly.ForeColor = System.Drawing.Color.Red
        Me.btnPlotPoly.Location = New System.Drawing.Point(24, 16)
        Me.btnPlotPoly.Name = "btnPlotPoly"
        Me.btnPlotPoly.TabIndex = 0
        Me.btnPlotPoly.Text = "&Plot p(x)"
        Me.ToolTip1.SetToolTip(Me.btnPlotPoly, "Plots current polynomial in graphics window")
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExit.Location = New System.Drawing.Point(310, 24)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "E&xit"
        '
        'btnHelp
        '
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.HelpProvider1.SetHelpNavigator(Me.btnHelp, System.Windows.Forms.HelpNavigator.Topic)
        Me.btnHelp.Location = New System.Drawing.Point(16, 24)
        Me.btnHelp.Name = "btnHelp"
        Me.HelpProvider1.SetShowHelp(Me.btnHelp, True)
        Me.btnHelp.TabIndex = 0
        Me.btnHelp.Text = "&Help"
        Me.HelpProvider1.HelpNamespace = "Findpoly.chm"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "p(x) ="
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label2, "Current polynomial")
        '
        'txtCurrentPoly
        '
        Me.txtCurrentPoly.Location = New System.Drawing.Point(80, 48)
        Me.txtCurrentPoly.Name = "txtCurrentPoly"
        Me.txtCurrentPoly.ReadOnly = True
        Me.txtCurrentPoly.Size = New System.Drawing.Size(280, 23)
        Me.txtCurrentPoly.TabIndex = 7
        Me.txtCurrentPoly.TabStop = False
        Me.txtCurrentPoly.Text = ""
        '
        'btn1stDer
        '
        Me.btn1stDer.Enabled = False
        Me.btn1stDer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn1stDer.ForeColor = System.Drawing.Color.Blue
        Me.btn1stDer.Location = New System.Drawing.Point(140, 16)
        Me.btn1stDer.Name = "btn1stDer"
        Me.btn1stDer.TabIndex = 1
        Me.btn1stDer.Text = "P&lot p'(x)"
        Me.ToolTip1.SetToolTip(Me.btn1stDer, "Plots 1st derivative of current polynomial in graphics window")
        '
        'btn2ndDer
        '
        Me.btn2ndDer.Enabled = False
        Me.btn2ndDer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn2ndDer.ForeColor = System.Drawing.Color.Green
        Me.btn2ndDer.Location = New System.Drawing.Point(256, 16)
        Me.btn2ndDer.Name = "btn2ndDer"
        Me.btn2ndDer.TabIndex = 2
        Me.btn2ndDer.Text = "Pl&ot p''(x)"
        Me.ToolTip1.SetToolTip(Me.btn2ndDer, "Plots 2nd derivative of current polynomial in graphics window")
        '
        'btnEvaluate
        '
        Me.btnEvaluate.Enabled = False
        Me.btnEvaluate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEvaluate.Location = New System.Drawing.Point(8, 16)
        Me.btnEvaluate.Name = "btnEvaluate"
        Me.btnEvaluate.Size = New System.Drawing.Size(240, 23)
        Me.btnEvaluate.TabIndex = 3
        Me.btnEvaluate.Text = "&Evaluate p(x), p'(x), and p''(x) at x ="
        Me.btnEvaluate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRoot
        '
        Me.btnRoot.Enabled = False
        Me.btnRoot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRoot.Location = New System.Drawing.Point(8, 24)
        Me.btnRoot.Name = "btnRoot"
        Me.btnRoot.Size = New System.Drawing.Size(184, 23)
        Me.btnRoot.TabIndex = 2
        Me.btnRoot.Text = "&Find Zero of p(x) between"
        Me.btnRoot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnRoot, "Finds zero of current polynomial by bisection method")
        '
        'btnRoot1st
        '
        Me.btnRoot1st.Enabled = False
        Me.btnRoot1st.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRoot1st.Location = New System.Drawing.Point(8, 52)
        Me.btnRoot1st.Name = "btnRoot1st"
        Me.btnRoot1st.Size = New System.Drawing.Size(184, 23)
        Me.btnRoot1st.TabIndex = 5
        Me.btnRoot1st.Text = "F&ind Zero of p'(x) between"
        Me.btnRoot1st.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnRoot1st, "Finds zero of 1st derivative of current polynomial by bisection method")
        '
        'btnRoot2nd
        '
        Me.btnRoot2nd.Enabled = False
        Me.btnRoot2nd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRoot2nd.Location = New System.Drawing.Point(8, 80)
        Me.btnRoot2nd.Name = "btnRoot2nd"
        Me.btnRoot2nd.Size = New System.Drawing.Size(184, 23)
        Me.btnRoot2nd.TabIndex = 8
        Me.btnRoot2nd.Text = "Fi&nd Zero of p''(x) between"
        Me.btnRoot2nd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnRoot2nd, "Finds zero of 2nd derivative of current polynomial by bisection method")
        '
        'btnReduce
        '
        Me.btnReduce.Enabled = False
        Me.btnReduce.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReduce.Location = New System.Drawing.Point(8, 24)
        Me.btnReduce.Name = "btnReduce"
        Me.btnReduce.Size = New System.Drawing.Size(136, 23)
        Me.btnReduce.TabIndex = 4
        Me.btnReduce.Text = "Re&duce p(x) by"
        Me.ToolTip1.SetToolTip(Me.btnReduce, "Reduces current polynomial by this polynomial")
        '
        'btnRestore
        '
        Me.btnRestore.Enabled = False
        Me.btnRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestore.Location = New System.Drawing.Point(8, 56)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(184, 23)
        Me.btnRestore.TabIndex = 17
        Me.btnRestore.Text = "Re&store Original Polynomial"
        '
        'btnGuess
        '
        Me.btnGuess.Enabled = False
        Me.btnGuess.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnGuess.Location = New System.Drawing.Point(8, 24)
        Me.btnGuess.Name = "btnGuess"
        Me.btnGuess.Size = New System.Drawing.Size(192, 23)
        Me.btnGuess.TabIndex = 8
        Me.btnGuess.Text = "&Guess Original Polynomial :"
        '
        'txtX
        '
        Me.txtX.Enabled = False
        Me.txtX.Location = New System.Drawing.Point(248, 16)
        Me.txtX.Name = "txtX"
        Me.txtX.Size = New System.Drawing.Size(40, 23)
        Me.txtX.TabIndex = 2
        Me.txtX.Text = "0"
        Me.txtX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(8, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 23)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "p(x) = "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValuepx
        '
        Me.txtValuepx.Location = New System.Drawing.Point(48, 48)
        Me.txtValuepx.Name = "txtValuepx"
        Me.txtValuepx.ReadOnly = True
        Me.txtValuepx.Size = New System.Drawing.Size(64, 23)
        Me.txtValuepx.TabIndex = 22
        Me.txtValuepx.TabStop = False
        Me.txtValuepx.Text = ""
        Me.txtValuepx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(112, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "p'(x) = "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValue1st
        '
        Me.txtValue1st.Location = New System.Drawing.Point(164, 48)
        Me.txtValue1st.Name = "txtValue1st"
        Me.txtValue1st.ReadOnly = True
        Me.txtValue1st.Size = New System.Drawing.Size(64, 23)
        Me.txtValue1st.TabIndex = 24
        Me.txtValue1st.TabStop = False
        Me.txtValue1st.Text = ""
        Me.txtValue1st.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(232, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 23)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "p''(x) = "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValue2nd
        '
        Me.txtValue2nd.Location = New System.Drawing.Point(280, 48)
        Me.txtValue2nd.Name = "txtValue2nd"
        Me.txtValue2nd.ReadOnly = True
        Me.txtValue2nd.Size = New System.Drawing.Size(64, 23)
        Me.txtValue2nd.TabIndex = 26
        Me.txtValue2nd.TabStop = False
        Me.txtValue2nd.Text = ""
        Me.txtValue2nd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtX_Left
        '
        Me.txtX_Left.Enabled = False
        Me.txtX_Left.Location = New System.Drawing.Point(192, 24)
        Me.txtX_Left.Name = "txtX_Left"
        Me.txtX_Left.Size = New System.Drawing.Size(40, 23)
        Me.txtX_Left.TabIndex = 0
        Me.txtX_Left.Text = "0"
        Me.txtX_Left.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtX_Right
        '
        Me.txtX_Right.Enabled = False
        Me.txtX_Right.Location = New System.Drawing.Point(232, 24)
        Me.txtX_Right.Name = "txtX_Right"
        Me.txtX_Right.Size = New System.Drawing.Size(40, 23)
        Me.txtX_Right.TabIndex = 1
        Me.txtX_Right.Text = "1"
        Me.txtX_Right.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnPlotAll)
        Me.GroupBox1.Controls.Add(Me.txtYMin)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtYMax)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtXMax)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtXMin)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.btnPlotPoly)
        Me.GroupBox1.Controls.Add(Me.btn1stDer)
        Me.GroupBox1.Controls.Add(Me.btn2ndDer)
        Me.GroupBox1.Controls.Add(Me.btnRefresh)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Plot"
        '
        'btnPlotAll
        '
        Me.btnPlotAll.Enabled = False
        Me.btnPlotAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPlotAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPlotAll.Location = New System.Drawing.Point(24, 48)
        Me.btnPlotAll.Name = "btnPlotAll"
        Me.btnPlotAll.Size = New System.Drawing.Size(192, 23)
        Me.btnPlotAll.TabIndex = 3
        Me.btnPlotAll.Text = "Plo&t p(x), p'(x), and p''(x)"
        Me.ToolTip1.SetToolTip(Me.btnPlotAll, "Plots current polynomial and its derivatives in graphics window")
        '
        'txtYMin
        '
        Me.txtYMin.Enabled = False
        Me.txtYMin.Location = New System.Drawing.Point(224, 80)
        Me.txtYMin.Name = "txtYMin"
        Me.txtYMin.Size = New System.Drawing.Size(32, 23)
        Me.txtYMin.TabIndex = 7
        Me.txtYMin.Text = mstrYMIN
        Me.txtYMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(184, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "y-min"
        '
        'txtYMax
        '
        Me.txtYMax.Enabled = False
        Me.txtYMax.Location = New System.Drawing.Point(312, 80)
        Me.txtYMax.Name = "txtYMax"
        Me.txtYMax.Size = New System.Drawing.Size(32, 23)
        Me.txtYMax.TabIndex = 8
        Me.txtYMax.Text = mstrYMAX
        Me.txtYMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(272, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 16)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "y-max"
        '
        'txtXMax
        '
        Me.txtXMax.Enabled = False
        Me.txtXMax.Location = New System.Drawing.Point(136, 80)
        Me.txtXMax.Name = "txtXMax"
        Me.txtXMax.Size = New System.Drawing.Size(32, 23)
        Me.txtXMax.TabIndex = 6
        Me.txtXMax.Text = "5"
        Me.txtXMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(96, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "x-max"
        '
        'txtXMin
        '
        Me.txtXMin.Enabled = False
        Me.txtXMin.Location = New System.Drawing.Point(48, 80)
        Me.txtXMin.Name = "txtXMin"
        Me.txtXMin.Size = New System.Drawing.Size(32, 23)
        Me.txtXMin.TabIndex = 5
        Me.txtXMin.Text = mstrXMIN
        Me.txtXMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 16)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "x-min"
        '
        'btnRefresh
        '
        Me.btnRefresh.Enabled = False
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRefresh.Location = New System.Drawing.Point(256, 48)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.TabIndex = 4
        Me.btnRefresh.Text = "&Refresh"
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Cleans graphic window")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnEvaluate)
        Me.GroupBox2.Controls.Add(Me.txtX)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtValue1st)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtValuepx)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtValue2nd)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 192)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 80)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Evaluate"
        '
        'txtRoot
        '
        Me.txtRoot.Location = New System.Drawing.Point(278, 24)
        Me.txtRoot.Name = "txtRoot"
        Me.txtRoot.ReadOnly = True
        Me.txtRoot.Size = New System.Drawing.Size(66, 23)
        Me.txtRoot.TabIndex = 31
        Me.txtRoot.TabStop = False
        Me.txtRoot.Text = ""
        Me.txtRoot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtX_Left1st
        '
        Me.txtX_Left1st.Enabled = False
        Me.txtX_Left1st.Location = New System.Drawing.Point(192, 52)
        Me.txtX_Left1st.Name = "txtX_Left1st"
        Me.txtX_Left1st.Size = New System.Drawing.Size(40, 23)
        Me.txtX_Left1st.TabIndex = 3
        Me.txtX_Left1st.Text = "0"
        Me.txtX_Left1st.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtX_Right1st
        '
        Me.txtX_Right1st.Enabled = False
        Me.txtX_Right1st.Location = New System.Drawing.Point(232, 52)
        Me.txtX_Right1st.Name = "txtX_Right1st"
        Me.txtX_Right1st.Size = New System.Drawing.Size(40, 23)
        Me.txtX_Right1st.TabIndex = 4
        Me.txtX_Right1st.Text = "1"
        Me.txtX_Right1st.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRoot1st
        '
        Me.txtRoot1st.Location = New System.Drawing.Point(278, 52)
        Me.txtRoot1st.Name = "txtRoot1st"
        Me.txtRoot1st.ReadOnly = True
        Me.txtRoot1st.Size = New System.Drawing.Size(66, 23)
        Me.txtRoot1st.TabIndex = 34
        Me.txtRoot1st.TabStop = False
        Me.txtRoot1st.Text = ""
        Me.txtRoot1st.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtX_Left2nd
        '
        Me.txtX_Left2nd.Enabled = False
        Me.txtX_Left2nd.Location = New System.Drawing.Point(192, 80)
        Me.txtX_Left2nd.Name = "txtX_Left2nd"
        Me.txtX_Left2nd.Size = New System.Drawing.Size(40, 23)
        Me.txtX_Left2nd.TabIndex = 6
        Me.txtX_Left2nd.Text = "0"
        Me.txtX_Left2nd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtX_Right2nd
        '
        Me.txtX_Right2nd.Enabled = False
        Me.txtX_Right2nd.Location = New System.Drawing.Point(232, 80)
        Me.txtX_Right2nd.Name = "txtX_Right2nd"
        Me.txtX_Right2nd.Size = New System.Drawing.Size(40, 23)
        Me.txtX_Right2nd.TabIndex = 7
        Me.txtX_Right2nd.Text = "1"
        Me.txtX_Right2nd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRoot2nd
        '
        Me.txtRoot2nd.Location = New System.Drawing.Point(278, 80)
        Me.txtRoot2nd.Name = "txtRoot2nd"
        Me.txtRoot2nd.ReadOnly = True
        Me.txtRoot2nd.Size = New System.Drawing.Size(66, 23)
        Me.txtRoot2nd.TabIndex = 37
        Me.txtRoot2nd.TabStop = False
        Me.txtRoot2nd.Text = ""
        Me.txtRoot2nd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtRoot)
        Me.GroupBox3.Controls.Add(Me.btnRoot)
        Me.GroupBox3.Controls.Add(Me.txtX_Right1st)
        Me.GroupBox3.Controls.Add(Me.txtX_Right2nd)
        Me.GroupBox3.Controls.Add(Me.txtRoot1st)
        Me.GroupBox3.Controls.Add(Me.btnRoot1st)
        Me.GroupBox3.Controls.Add(Me.txtX_Left1st)
        Me.GroupBox3.Controls.Add(Me.txtX_Left)
        Me.GroupBox3.Controls.Add(Me.txtX_Right)
        Me.GroupBox3.Controls.Add(Me.txtX_Left2nd)
        Me.GroupBox3.Controls.Add(Me.txtRoot2nd)
        Me.GroupBox3.Controls.Add(Me.btnRoot2nd)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(8, 280)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(352, 104)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Zeros"
        '
        'txtRCoeff2
        '
        Me.txtRCoeff2.Enabled = False
        Me.txtRCoeff2.Location = New System.Drawing.Point(160, 24)
        Me.txtRCoeff2.Name = "txtRCoeff2"
        Me.txtRCoeff2.Size = New System.Drawing.Size(32, 23)
        Me.txtRCoeff2.TabIndex = 1
        Me.txtRCoeff2.Text = "0"
        Me.txtRCoeff2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRCoeff1
        '
        Me.txtRCoeff1.Enabled = False
        Me.txtRCoeff1.Location = New System.Drawing.Point(236, 24)
        Me.txtRCoeff1.Name = "txtRCoeff1"
        Me.txtRCoeff1.Size = New System.Drawing.Size(32, 23)
        Me.txtRCoeff1.TabIndex = 2
        Me.txtRCoeff1.Text = "0"
        Me.txtRCoeff1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRCoeff0
        '
        Me.txtRCoeff0.Enabled = False
        Me.txtRCoeff0.Location = New System.Drawing.Point(312, 24)
        Me.txtRCoeff0.Name = "txtRCoeff0"
        Me.txtRCoeff0.Size = New System.Drawing.Size(32, 23)
        Me.txtRCoeff0.TabIndex = 3
        Me.txtRCoeff0.Text = "0"
        Me.txtRCoeff0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(200, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 23)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "x^2 +"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(280, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 23)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "x +"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(240, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 23)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "x^7 +"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtX6
        '
        Me.txtX6.Enabled = False
        Me.txtX6.Location = New System.Drawing.Point(288, 24)
        Me.txtX6.Name = "txtX6"
        Me.txtX6.Size = New System.Drawing.Size(22, 23)
        Me.txtX6.TabIndex = 1
        Me.txtX6.Text = "0"
        Me.txtX6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtX7
        '
        Me.txtX7.Enabled = False
        Me.txtX7.Location = New System.Drawing.Point(208, 24)
        Me.txtX7.Name = "txtX7"
        Me.txtX7.Size = New System.Drawing.Size(24, 23)
        Me.txtX7.TabIndex = 0
        Me.txtX7.Text = "0"
        Me.txtX7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(318, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 23)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "x^6 +"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtX5
        '
        Me.txtX5.Enabled = False
        Me.txtX5.Location = New System.Drawing.Point(358, 24)
        Me.txtX5.Name = "txtX5"
        Me.txtX5.Size = New System.Drawing.Size(28, 23)
        Me.txtX5.TabIndex = 2
        Me.txtX5.Text = "0"
        Me.txtX5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(394, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 23)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "x^5 +"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtX4
        '
        Me.txtX4.Enabled = False
        Me.txtX4.Location = New System.Drawing.Point(434, 24)
        Me.txtX4.Name = "txtX4"
        Me.txtX4.Size = New System.Drawing.Size(26, 23)
        Me.txtX4.TabIndex = 3
        Me.txtX4.Text = "0"
        Me.txtX4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(468, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 23)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "x^4 +"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtX3
        '
        Me.txtX3.Enabled = False
        Me.txtX3.Location = New System.Drawing.Point(508, 24)
        Me.txtX3.Name = "txtX3"
        Me.txtX3.Size = New System.Drawing.Size(24, 23)
        Me.txtX3.TabIndex = 4
        Me.txtX3.Text = "0"
        Me.txtX3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(540, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 23)
        Me.Label12.TabIndex = 50
        Me.Label12.Text = "x^3 +"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtX2
        '
        Me.txtX2.Enabled = False
        Me.txtX2.Location = New System.Drawing.Point(580, 24)
        Me.txtX2.Name = "txtX2"
        Me.txtX2.Size = New System.Drawing.Size(22, 23)
        Me.txtX2.TabIndex = 5
        Me.txtX2.Text = "0"
        Me.txtX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(610, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 23)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "x^2 +"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtX1
        '
        Me.txtX1.Enabled = False
        Me.txtX1.Location = New System.Drawing.Point(650, 24)
        Me.txtX1.Name = "txtX1"
        Me.txtX1.Size = New System.Drawing.Size(28, 23)
        Me.txtX1.TabIndex = 6
        Me.txtX1.Text = "0"
        Me.txtX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(686, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 23)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "x +"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtX0
        '
        Me.txtX0.Enabled = False
        Me.txtX0.Location = New System.Drawing.Point(718, 24)
        Me.txtX0.Name = "txtX0"
        Me.txtX0.Size = New System.Drawing.Size(26, 23)
        Me.txtX0.TabIndex = 7
        Me.txtX0.Text = "0"
        Me.txtX0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.LightYellow
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(376, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(400, 400)
        Me.PictureBox1.TabIndex = 55
        Me.PictureBox1.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.btnReduce)
        Me.GroupBox5.Controls.Add(Me.btnRestore)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.txtRCoeff0)
        Me.GroupBox5.Controls.Add(Me.txtRCoeff1)
        Me.GroupBox5.Controls.Add(Me.txtRCoeff2)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(8, 392)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(352, 88)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Manipulate Polynomial"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnAbout)
        Me.GroupBox4.Controls.Add(Me.btnPrintScreen)
        Me.GroupBox4.Controls.Add(Me.btnHelp)
        Me.GroupBox4.Controls.Add(Me.btnExit)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(376, 416)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 64)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Aids"
        '
        'btnAbout
        '
        Me.btnAbout.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAbout.Location = New System.Drawing.Point(212, 24)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.TabIndex = 3
        Me.btnAbout.Text = "A&bout"
        Me.ToolTip1.SetToolTip(Me.btnAbout, "The version number")
        '
        'btnPrintScreen
        '
        Me.btnPrintScreen.Enabled = False
        Me.btnPrintScreen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrintScreen.Location = New System.Drawing.Point(114, 24)
        Me.btnPrintScreen.Name = "btnPrintScreen"
        Me.btnPrintScreen.TabIndex = 1
        Me.btnPrintScreen.Text = "Print"
        Me.ToolTip1.SetToolTip(Me.btnPrintScreen, "Scrren dump to printer.  Not pretty!")
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtX6)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.txtX1)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.txtX3)
        Me.GroupBox6.Controls.Add(Me.txtX0)
        Me.GroupBox6.Controls.Add(Me.txtX4)
        Me.GroupBox6.Controls.Add(Me.btnGuess)
        Me.GroupBox6.Controls.Add(Me.txtX5)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.txtX2)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.txtX7)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.Location = New System.Drawing.Point(8, 480)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(768, 56)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Guess Polynomial"
        '
        'frmFindPoly
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(792, 546)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtCurrentPoly)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtFilename)
        Me.Controls.Add(Me.btnLoadPoly)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmFindPoly"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Find Poly"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
