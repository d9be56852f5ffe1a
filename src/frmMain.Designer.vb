Partial Class frmMain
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents tmrProblemTimer As System.Windows.Forms.Timer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents page_Play As System.Windows.Forms.TabPage
    Friend WithEvents page_Setup As System.Windows.Forms.TabPage
    Friend WithEvents lblEqualSign As System.Windows.Forms.Label
    Friend WithEvents lblWooWoo2 As System.Windows.Forms.Label
    Friend WithEvents lblWooWoo1 As System.Windows.Forms.Label
    Friend WithEvents lblWooWoo As System.Windows.Forms.Label
    Friend WithEvents lblYay As System.Windows.Forms.Label
    Friend WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents lblFeedback As System.Windows.Forms.Label
    Friend WithEvents lblLineSolution As System.Windows.Forms.Label
    Friend WithEvents txtDenominatorSolution As System.Windows.Forms.TextBox
    Friend WithEvents txtNumeratorSolution As System.Windows.Forms.TextBox
    Friend WithEvents lblReduce As System.Windows.Forms.Label
    Friend WithEvents lblLineAnswer As System.Windows.Forms.Label
    Friend WithEvents txtDenominatorAnswer As System.Windows.Forms.TextBox
    Friend WithEvents txtNumeratorAnswer As System.Windows.Forms.TextBox
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents lblLineEquation As System.Windows.Forms.Label
    Friend WithEvents txtDenominator As System.Windows.Forms.TextBox
    Friend WithEvents txtNumerator As System.Windows.Forms.TextBox
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNumeratorMax As System.Windows.Forms.TextBox
    Friend WithEvents txtDenominatorMax As System.Windows.Forms.TextBox
    Friend WithEvents page_scores As System.Windows.Forms.TabPage
    Friend WithEvents lbScores As System.Windows.Forms.ListBox
    Friend WithEvents rbReduced_all As System.Windows.Forms.RadioButton
    Friend WithEvents rbReduced_OmitAlreadyReduced As System.Windows.Forms.RadioButton
    Friend WithEvents rbReduced_OmitReduceable As System.Windows.Forms.RadioButton
    Friend WithEvents gbReduced As System.Windows.Forms.GroupBox
    Friend WithEvents gbProper As System.Windows.Forms.GroupBox
    Friend WithEvents rbProperAndImproper As System.Windows.Forms.RadioButton
    Friend WithEvents rbProper As System.Windows.Forms.RadioButton
    Friend WithEvents rbImproper As System.Windows.Forms.RadioButton
    Friend WithEvents lblSeed As System.Windows.Forms.Label
    Friend WithEvents txtSeed As System.Windows.Forms.TextBox
    Friend WithEvents lblNumberOfProblems As System.Windows.Forms.Label
    Friend WithEvents txtNumberOfProblems As System.Windows.Forms.TextBox
    Friend WithEvents lblProblemTimer As System.Windows.Forms.Label
    Friend WithEvents lblGameTimer As System.Windows.Forms.Label
    Friend WithEvents lblGameTimerLabel As System.Windows.Forms.Label
    Friend WithEvents lblProblemTimerLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNumeratorMin As System.Windows.Forms.TextBox
    Friend WithEvents txtDenominatorMin As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblScores As System.Windows.Forms.Label
    Friend WithEvents gbTimer As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tmrProblemTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.page_Play = New System.Windows.Forms.TabPage
        Me.lblProblemTimerLabel = New System.Windows.Forms.Label
        Me.lblGameTimerLabel = New System.Windows.Forms.Label
        Me.lblGameTimer = New System.Windows.Forms.Label
        Me.lblEqualSign = New System.Windows.Forms.Label
        Me.lblWooWoo2 = New System.Windows.Forms.Label
        Me.lblWooWoo1 = New System.Windows.Forms.Label
        Me.lblWooWoo = New System.Windows.Forms.Label
        Me.lblYay = New System.Windows.Forms.Label
        Me.lblScore = New System.Windows.Forms.Label
        Me.lblFeedback = New System.Windows.Forms.Label
        Me.lblLineSolution = New System.Windows.Forms.Label
        Me.txtDenominatorSolution = New System.Windows.Forms.TextBox
        Me.txtNumeratorSolution = New System.Windows.Forms.TextBox
        Me.lblReduce = New System.Windows.Forms.Label
        Me.lblLineAnswer = New System.Windows.Forms.Label
        Me.txtDenominatorAnswer = New System.Windows.Forms.TextBox
        Me.txtNumeratorAnswer = New System.Windows.Forms.TextBox
        Me.cmdDone = New System.Windows.Forms.Button
        Me.lblLineEquation = New System.Windows.Forms.Label
        Me.txtDenominator = New System.Windows.Forms.TextBox
        Me.txtNumerator = New System.Windows.Forms.TextBox
        Me.cmdGo = New System.Windows.Forms.Button
        Me.lblProblemTimer = New System.Windows.Forms.Label
        Me.gbTimer = New System.Windows.Forms.GroupBox
        Me.page_Setup = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNumeratorMin = New System.Windows.Forms.TextBox
        Me.txtDenominatorMin = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblNumberOfProblems = New System.Windows.Forms.Label
        Me.txtNumberOfProblems = New System.Windows.Forms.TextBox
        Me.lblSeed = New System.Windows.Forms.Label
        Me.txtSeed = New System.Windows.Forms.TextBox
        Me.gbProper = New System.Windows.Forms.GroupBox
        Me.rbImproper = New System.Windows.Forms.RadioButton
        Me.rbProper = New System.Windows.Forms.RadioButton
        Me.rbProperAndImproper = New System.Windows.Forms.RadioButton
        Me.gbReduced = New System.Windows.Forms.GroupBox
        Me.rbReduced_OmitReduceable = New System.Windows.Forms.RadioButton
        Me.rbReduced_OmitAlreadyReduced = New System.Windows.Forms.RadioButton
        Me.rbReduced_all = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNumeratorMax = New System.Windows.Forms.TextBox
        Me.txtDenominatorMax = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.page_scores = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblScores = New System.Windows.Forms.Label
        Me.lbScores = New System.Windows.Forms.ListBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.TabControl1.SuspendLayout()
        Me.page_Play.SuspendLayout()
        Me.page_Setup.SuspendLayout()
        Me.gbProper.SuspendLayout()
        Me.gbReduced.SuspendLayout()
        Me.page_scores.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrProblemTimer
        '
        Me.tmrProblemTimer.Interval = 1000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.page_Play)
        Me.TabControl1.Controls.Add(Me.page_Setup)
        Me.TabControl1.Controls.Add(Me.page_scores)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(784, 440)
        Me.TabControl1.TabIndex = 0
        '
        'page_Play
        '
        Me.page_Play.Controls.Add(Me.lblProblemTimerLabel)
        Me.page_Play.Controls.Add(Me.lblGameTimerLabel)
        Me.page_Play.Controls.Add(Me.lblGameTimer)
        Me.page_Play.Controls.Add(Me.lblEqualSign)
        Me.page_Play.Controls.Add(Me.lblWooWoo2)
        Me.page_Play.Controls.Add(Me.lblWooWoo1)
        Me.page_Play.Controls.Add(Me.lblWooWoo)
        Me.page_Play.Controls.Add(Me.lblYay)
        Me.page_Play.Controls.Add(Me.lblScore)
        Me.page_Play.Controls.Add(Me.lblFeedback)
        Me.page_Play.Controls.Add(Me.lblLineSolution)
        Me.page_Play.Controls.Add(Me.txtDenominatorSolution)
        Me.page_Play.Controls.Add(Me.txtNumeratorSolution)
        Me.page_Play.Controls.Add(Me.lblReduce)
        Me.page_Play.Controls.Add(Me.lblLineAnswer)
        Me.page_Play.Controls.Add(Me.txtDenominatorAnswer)
        Me.page_Play.Controls.Add(Me.txtNumeratorAnswer)
        Me.page_Play.Controls.Add(Me.cmdDone)
        Me.page_Play.Controls.Add(Me.lblLineEquation)
        Me.page_Play.Controls.Add(Me.txtDenominator)
        Me.page_Play.Controls.Add(Me.txtNumerator)
        Me.page_Play.Controls.Add(Me.cmdGo)
        Me.page_Play.Controls.Add(Me.lblProblemTimer)
        Me.page_Play.Controls.Add(Me.gbTimer)
        Me.page_Play.Location = New System.Drawing.Point(4, 22)
        Me.page_Play.Name = "page_Play"
        Me.page_Play.Size = New System.Drawing.Size(776, 414)
        Me.page_Play.TabIndex = 0
        Me.page_Play.Text = "Game"
        '
        'lblProblemTimerLabel
        '
        Me.lblProblemTimerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProblemTimerLabel.Location = New System.Drawing.Point(9, 375)
        Me.lblProblemTimerLabel.Name = "lblProblemTimerLabel"
        Me.lblProblemTimerLabel.Size = New System.Drawing.Size(70, 24)
        Me.lblProblemTimerLabel.TabIndex = 46
        Me.lblProblemTimerLabel.Text = "Problem"
        Me.lblProblemTimerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGameTimerLabel
        '
        Me.lblGameTimerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameTimerLabel.Location = New System.Drawing.Point(23, 343)
        Me.lblGameTimerLabel.Name = "lblGameTimerLabel"
        Me.lblGameTimerLabel.Size = New System.Drawing.Size(56, 24)
        Me.lblGameTimerLabel.TabIndex = 45
        Me.lblGameTimerLabel.Text = "Game"
        Me.lblGameTimerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGameTimer
        '
        Me.lblGameTimer.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameTimer.Location = New System.Drawing.Point(79, 343)
        Me.lblGameTimer.Name = "lblGameTimer"
        Me.lblGameTimer.Size = New System.Drawing.Size(72, 24)
        Me.lblGameTimer.TabIndex = 44
        Me.lblGameTimer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEqualSign
        '
        Me.lblEqualSign.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEqualSign.Location = New System.Drawing.Point(356, 167)
        Me.lblEqualSign.Name = "lblEqualSign"
        Me.lblEqualSign.Size = New System.Drawing.Size(16, 16)
        Me.lblEqualSign.TabIndex = 43
        Me.lblEqualSign.Text = "="
        Me.lblEqualSign.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEqualSign.Visible = False
        '
        'lblWooWoo2
        '
        Me.lblWooWoo2.AutoSize = True
        Me.lblWooWoo2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblWooWoo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWooWoo2.Font = New System.Drawing.Font("Mistral", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWooWoo2.Location = New System.Drawing.Point(48, 168)
        Me.lblWooWoo2.Name = "lblWooWoo2"
        Me.lblWooWoo2.Size = New System.Drawing.Size(144, 28)
        Me.lblWooWoo2.TabIndex = 42
        Me.lblWooWoo2.Text = "Woo Woo Woo!!!!"
        Me.lblWooWoo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWooWoo2.Visible = False
        '
        'lblWooWoo1
        '
        Me.lblWooWoo1.AutoSize = True
        Me.lblWooWoo1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblWooWoo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWooWoo1.Font = New System.Drawing.Font("Mistral", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWooWoo1.Location = New System.Drawing.Point(48, 128)
        Me.lblWooWoo1.Name = "lblWooWoo1"
        Me.lblWooWoo1.Size = New System.Drawing.Size(144, 28)
        Me.lblWooWoo1.TabIndex = 41
        Me.lblWooWoo1.Text = "Woo Woo Woo!!!!"
        Me.lblWooWoo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWooWoo1.Visible = False
        '
        'lblWooWoo
        '
        Me.lblWooWoo.AutoSize = True
        Me.lblWooWoo.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblWooWoo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWooWoo.Font = New System.Drawing.Font("Mistral", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWooWoo.Location = New System.Drawing.Point(48, 208)
        Me.lblWooWoo.Name = "lblWooWoo"
        Me.lblWooWoo.Size = New System.Drawing.Size(144, 28)
        Me.lblWooWoo.TabIndex = 40
        Me.lblWooWoo.Text = "Woo Woo Woo!!!!"
        Me.lblWooWoo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWooWoo.Visible = False
        '
        'lblYay
        '
        Me.lblYay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYay.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYay.ForeColor = System.Drawing.Color.Green
        Me.lblYay.Location = New System.Drawing.Point(212, 311)
        Me.lblYay.Name = "lblYay"
        Me.lblYay.Size = New System.Drawing.Size(512, 56)
        Me.lblYay.TabIndex = 39
        Me.lblYay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblYay.Visible = False
        '
        'lblScore
        '
        Me.lblScore.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScore.Location = New System.Drawing.Point(252, 279)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(376, 24)
        Me.lblScore.TabIndex = 38
        Me.lblScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblScore.Visible = False
        '
        'lblFeedback
        '
        Me.lblFeedback.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeedback.ForeColor = System.Drawing.Color.Blue
        Me.lblFeedback.Location = New System.Drawing.Point(508, 56)
        Me.lblFeedback.Name = "lblFeedback"
        Me.lblFeedback.Size = New System.Drawing.Size(144, 80)
        Me.lblFeedback.TabIndex = 35
        Me.lblFeedback.Text = "Correct!"
        Me.lblFeedback.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblFeedback.Visible = False
        '
        'lblLineSolution
        '
        Me.lblLineSolution.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLineSolution.Location = New System.Drawing.Point(540, 175)
        Me.lblLineSolution.Name = "lblLineSolution"
        Me.lblLineSolution.Size = New System.Drawing.Size(88, 2)
        Me.lblLineSolution.TabIndex = 34
        Me.lblLineSolution.Visible = False
        '
        'txtDenominatorSolution
        '
        Me.txtDenominatorSolution.AcceptsReturn = True
        Me.txtDenominatorSolution.BackColor = System.Drawing.SystemColors.Control
        Me.txtDenominatorSolution.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDenominatorSolution.Location = New System.Drawing.Point(540, 178)
        Me.txtDenominatorSolution.Name = "txtDenominatorSolution"
        Me.txtDenominatorSolution.Size = New System.Drawing.Size(88, 13)
        Me.txtDenominatorSolution.TabIndex = 33
        Me.txtDenominatorSolution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDenominatorSolution.Visible = False
        '
        'txtNumeratorSolution
        '
        Me.txtNumeratorSolution.BackColor = System.Drawing.SystemColors.Control
        Me.txtNumeratorSolution.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNumeratorSolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeratorSolution.Location = New System.Drawing.Point(540, 159)
        Me.txtNumeratorSolution.Name = "txtNumeratorSolution"
        Me.txtNumeratorSolution.Size = New System.Drawing.Size(88, 15)
        Me.txtNumeratorSolution.TabIndex = 32
        Me.txtNumeratorSolution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumeratorSolution.Visible = False
        '
        'lblReduce
        '
        Me.lblReduce.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReduce.Location = New System.Drawing.Point(60, 15)
        Me.lblReduce.Name = "lblReduce"
        Me.lblReduce.Size = New System.Drawing.Size(664, 24)
        Me.lblReduce.TabIndex = 31
        Me.lblReduce.Text = "Reduce the fraction to the simplest form.  (Make the denominator as small as possi" & _
            "ble)"
        Me.lblReduce.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblReduce.Visible = False
        '
        'lblLineAnswer
        '
        Me.lblLineAnswer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLineAnswer.Location = New System.Drawing.Point(380, 175)
        Me.lblLineAnswer.Name = "lblLineAnswer"
        Me.lblLineAnswer.Size = New System.Drawing.Size(88, 2)
        Me.lblLineAnswer.TabIndex = 30
        Me.lblLineAnswer.Visible = False
        '
        'txtDenominatorAnswer
        '
        Me.txtDenominatorAnswer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDenominatorAnswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenominatorAnswer.Location = New System.Drawing.Point(380, 178)
        Me.txtDenominatorAnswer.Name = "txtDenominatorAnswer"
        Me.txtDenominatorAnswer.Size = New System.Drawing.Size(88, 15)
        Me.txtDenominatorAnswer.TabIndex = 29
        Me.txtDenominatorAnswer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDenominatorAnswer.Visible = False
        '
        'txtNumeratorAnswer
        '
        Me.txtNumeratorAnswer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNumeratorAnswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeratorAnswer.Location = New System.Drawing.Point(380, 159)
        Me.txtNumeratorAnswer.Name = "txtNumeratorAnswer"
        Me.txtNumeratorAnswer.Size = New System.Drawing.Size(88, 15)
        Me.txtNumeratorAnswer.TabIndex = 28
        Me.txtNumeratorAnswer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumeratorAnswer.Visible = False
        '
        'cmdDone
        '
        Me.cmdDone.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdDone.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDone.Location = New System.Drawing.Point(380, 199)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(88, 32)
        Me.cmdDone.TabIndex = 27
        Me.cmdDone.Text = "OK"
        Me.cmdDone.UseVisualStyleBackColor = False
        Me.cmdDone.Visible = False
        '
        'lblLineEquation
        '
        Me.lblLineEquation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLineEquation.Location = New System.Drawing.Point(260, 175)
        Me.lblLineEquation.Name = "lblLineEquation"
        Me.lblLineEquation.Size = New System.Drawing.Size(88, 2)
        Me.lblLineEquation.TabIndex = 26
        Me.lblLineEquation.Visible = False
        '
        'txtDenominator
        '
        Me.txtDenominator.BackColor = System.Drawing.SystemColors.Control
        Me.txtDenominator.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDenominator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenominator.Location = New System.Drawing.Point(260, 178)
        Me.txtDenominator.Name = "txtDenominator"
        Me.txtDenominator.Size = New System.Drawing.Size(88, 15)
        Me.txtDenominator.TabIndex = 25
        Me.txtDenominator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDenominator.Visible = False
        '
        'txtNumerator
        '
        Me.txtNumerator.BackColor = System.Drawing.SystemColors.Control
        Me.txtNumerator.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNumerator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumerator.Location = New System.Drawing.Point(260, 159)
        Me.txtNumerator.Name = "txtNumerator"
        Me.txtNumerator.Size = New System.Drawing.Size(88, 15)
        Me.txtNumerator.TabIndex = 24
        Me.txtNumerator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumerator.Visible = False
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(636, 375)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(88, 32)
        Me.cmdGo.TabIndex = 23
        Me.cmdGo.Text = "Go"
        '
        'lblProblemTimer
        '
        Me.lblProblemTimer.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProblemTimer.Location = New System.Drawing.Point(79, 375)
        Me.lblProblemTimer.Name = "lblProblemTimer"
        Me.lblProblemTimer.Size = New System.Drawing.Size(72, 24)
        Me.lblProblemTimer.TabIndex = 22
        Me.lblProblemTimer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbTimer
        '
        Me.gbTimer.Location = New System.Drawing.Point(3, 319)
        Me.gbTimer.Name = "gbTimer"
        Me.gbTimer.Size = New System.Drawing.Size(156, 88)
        Me.gbTimer.TabIndex = 47
        Me.gbTimer.TabStop = False
        Me.gbTimer.Text = "Timers"
        '
        'page_Setup
        '
        Me.page_Setup.Controls.Add(Me.Label3)
        Me.page_Setup.Controls.Add(Me.txtNumeratorMin)
        Me.page_Setup.Controls.Add(Me.txtDenominatorMin)
        Me.page_Setup.Controls.Add(Me.Label4)
        Me.page_Setup.Controls.Add(Me.lblNumberOfProblems)
        Me.page_Setup.Controls.Add(Me.txtNumberOfProblems)
        Me.page_Setup.Controls.Add(Me.lblSeed)
        Me.page_Setup.Controls.Add(Me.txtSeed)
        Me.page_Setup.Controls.Add(Me.gbProper)
        Me.page_Setup.Controls.Add(Me.gbReduced)
        Me.page_Setup.Controls.Add(Me.Label2)
        Me.page_Setup.Controls.Add(Me.txtNumeratorMax)
        Me.page_Setup.Controls.Add(Me.txtDenominatorMax)
        Me.page_Setup.Controls.Add(Me.Label1)
        Me.page_Setup.Location = New System.Drawing.Point(4, 22)
        Me.page_Setup.Name = "page_Setup"
        Me.page_Setup.Size = New System.Drawing.Size(776, 414)
        Me.page_Setup.TabIndex = 1
        Me.page_Setup.Text = "Set Up"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(256, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 24)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Min Numerator"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNumeratorMin
        '
        Me.txtNumeratorMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeratorMin.Location = New System.Drawing.Point(376, 48)
        Me.txtNumeratorMin.Name = "txtNumeratorMin"
        Me.txtNumeratorMin.Size = New System.Drawing.Size(56, 22)
        Me.txtNumeratorMin.TabIndex = 5
        '
        'txtDenominatorMin
        '
        Me.txtDenominatorMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenominatorMin.Location = New System.Drawing.Point(376, 16)
        Me.txtDenominatorMin.Name = "txtDenominatorMin"
        Me.txtDenominatorMin.Size = New System.Drawing.Size(56, 22)
        Me.txtDenominatorMin.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(256, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 24)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Min Denominator"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNumberOfProblems
        '
        Me.lblNumberOfProblems.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfProblems.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNumberOfProblems.Location = New System.Drawing.Point(8, 112)
        Me.lblNumberOfProblems.Name = "lblNumberOfProblems"
        Me.lblNumberOfProblems.Size = New System.Drawing.Size(168, 24)
        Me.lblNumberOfProblems.TabIndex = 6
        Me.lblNumberOfProblems.Text = "Number of Problems"
        Me.lblNumberOfProblems.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNumberOfProblems
        '
        Me.txtNumberOfProblems.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumberOfProblems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfProblems.Location = New System.Drawing.Point(184, 112)
        Me.txtNumberOfProblems.Name = "txtNumberOfProblems"
        Me.txtNumberOfProblems.Size = New System.Drawing.Size(88, 22)
        Me.txtNumberOfProblems.TabIndex = 7
        '
        'lblSeed
        '
        Me.lblSeed.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSeed.Location = New System.Drawing.Point(56, 80)
        Me.lblSeed.Name = "lblSeed"
        Me.lblSeed.Size = New System.Drawing.Size(120, 24)
        Me.lblSeed.TabIndex = 4
        Me.lblSeed.Text = "Problem Set"
        Me.lblSeed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSeed
        '
        Me.txtSeed.BackColor = System.Drawing.SystemColors.Window
        Me.txtSeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeed.Location = New System.Drawing.Point(184, 80)
        Me.txtSeed.Name = "txtSeed"
        Me.txtSeed.Size = New System.Drawing.Size(88, 22)
        Me.txtSeed.TabIndex = 6
        '
        'gbProper
        '
        Me.gbProper.Controls.Add(Me.rbImproper)
        Me.gbProper.Controls.Add(Me.rbProper)
        Me.gbProper.Controls.Add(Me.rbProperAndImproper)
        Me.gbProper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbProper.Location = New System.Drawing.Point(296, 144)
        Me.gbProper.Name = "gbProper"
        Me.gbProper.Size = New System.Drawing.Size(248, 120)
        Me.gbProper.TabIndex = 5
        Me.gbProper.TabStop = False
        Me.gbProper.Text = "Proper Fractions"
        '
        'rbImproper
        '
        Me.rbImproper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbImproper.Location = New System.Drawing.Point(8, 88)
        Me.rbImproper.Name = "rbImproper"
        Me.rbImproper.Size = New System.Drawing.Size(232, 24)
        Me.rbImproper.TabIndex = 2
        Me.rbImproper.Text = "Improper Only"
        '
        'rbProper
        '
        Me.rbProper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbProper.Location = New System.Drawing.Point(8, 56)
        Me.rbProper.Name = "rbProper"
        Me.rbProper.Size = New System.Drawing.Size(232, 24)
        Me.rbProper.TabIndex = 1
        Me.rbProper.Text = "Proper Only"
        '
        'rbProperAndImproper
        '
        Me.rbProperAndImproper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbProperAndImproper.Location = New System.Drawing.Point(8, 24)
        Me.rbProperAndImproper.Name = "rbProperAndImproper"
        Me.rbProperAndImproper.Size = New System.Drawing.Size(232, 24)
        Me.rbProperAndImproper.TabIndex = 0
        Me.rbProperAndImproper.Text = "Proper and Improper"
        '
        'gbReduced
        '
        Me.gbReduced.Controls.Add(Me.rbReduced_OmitReduceable)
        Me.gbReduced.Controls.Add(Me.rbReduced_OmitAlreadyReduced)
        Me.gbReduced.Controls.Add(Me.rbReduced_all)
        Me.gbReduced.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbReduced.Location = New System.Drawing.Point(8, 144)
        Me.gbReduced.Name = "gbReduced"
        Me.gbReduced.Size = New System.Drawing.Size(280, 120)
        Me.gbReduced.TabIndex = 4
        Me.gbReduced.TabStop = False
        Me.gbReduced.Text = "Reduced Fractions"
        '
        'rbReduced_OmitReduceable
        '
        Me.rbReduced_OmitReduceable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReduced_OmitReduceable.Location = New System.Drawing.Point(8, 88)
        Me.rbReduced_OmitReduceable.Name = "rbReduced_OmitReduceable"
        Me.rbReduced_OmitReduceable.Size = New System.Drawing.Size(264, 24)
        Me.rbReduced_OmitReduceable.TabIndex = 2
        Me.rbReduced_OmitReduceable.Text = "Omit fractions that can be reduced"
        '
        'rbReduced_OmitAlreadyReduced
        '
        Me.rbReduced_OmitAlreadyReduced.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReduced_OmitAlreadyReduced.Location = New System.Drawing.Point(8, 56)
        Me.rbReduced_OmitAlreadyReduced.Name = "rbReduced_OmitAlreadyReduced"
        Me.rbReduced_OmitAlreadyReduced.Size = New System.Drawing.Size(264, 24)
        Me.rbReduced_OmitAlreadyReduced.TabIndex = 1
        Me.rbReduced_OmitAlreadyReduced.Text = "Omit fractions that are already reduced"
        '
        'rbReduced_all
        '
        Me.rbReduced_all.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReduced_all.Location = New System.Drawing.Point(8, 24)
        Me.rbReduced_all.Name = "rbReduced_all"
        Me.rbReduced_all.Size = New System.Drawing.Size(264, 24)
        Me.rbReduced_all.TabIndex = 0
        Me.rbReduced_all.Text = "All"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Max Numerator"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNumeratorMax
        '
        Me.txtNumeratorMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeratorMax.Location = New System.Drawing.Point(184, 48)
        Me.txtNumeratorMax.Name = "txtNumeratorMax"
        Me.txtNumeratorMax.Size = New System.Drawing.Size(56, 22)
        Me.txtNumeratorMax.TabIndex = 4
        '
        'txtDenominatorMax
        '
        Me.txtDenominatorMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenominatorMax.Location = New System.Drawing.Point(184, 16)
        Me.txtDenominatorMax.Name = "txtDenominatorMax"
        Me.txtDenominatorMax.Size = New System.Drawing.Size(56, 22)
        Me.txtDenominatorMax.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Max Denominator"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'page_scores
        '
        Me.page_scores.Controls.Add(Me.Label5)
        Me.page_scores.Controls.Add(Me.lblScores)
        Me.page_scores.Controls.Add(Me.lbScores)
        Me.page_scores.Location = New System.Drawing.Point(4, 22)
        Me.page_scores.Name = "page_scores"
        Me.page_scores.Size = New System.Drawing.Size(776, 414)
        Me.page_scores.TabIndex = 2
        Me.page_scores.Text = "High Scores"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(680, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "                          Set     Problems  Correct Time"
        '
        'lblScores
        '
        Me.lblScores.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScores.Location = New System.Drawing.Point(8, 8)
        Me.lblScores.Name = "lblScores"
        Me.lblScores.Size = New System.Drawing.Size(760, 16)
        Me.lblScores.TabIndex = 1
        Me.lblScores.Text = "Name                Score Problem Total     Total   Elasped"
        '
        'lbScores
        '
        Me.lbScores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbScores.ColumnWidth = 20
        Me.lbScores.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScores.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbScores.ItemHeight = 18
        Me.lbScores.Location = New System.Drawing.Point(8, 48)
        Me.lbScores.Name = "lbScores"
        Me.lbScores.Size = New System.Drawing.Size(760, 218)
        Me.lbScores.TabIndex = 0
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "&Exit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4})
        Me.MenuItem2.Text = "&Help"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "&About"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 454)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.Text = "Fractions for Sophie!"
        Me.TabControl1.ResumeLayout(False)
        Me.page_Play.ResumeLayout(False)
        Me.page_Play.PerformLayout()
        Me.page_Setup.ResumeLayout(False)
        Me.page_Setup.PerformLayout()
        Me.gbProper.ResumeLayout(False)
        Me.gbReduced.ResumeLayout(False)
        Me.page_scores.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
