<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fPreview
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fPreview))
        Me.questionPreview = New System.Windows.Forms.RichTextBox()
        Me.answerPreview = New System.Windows.Forms.RichTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.total = New System.Windows.Forms.TextBox()
        Me.unique = New System.Windows.Forms.CheckBox()
        Me.noSolution = New System.Windows.Forms.CheckBox()
        Me.infinity = New System.Windows.Forms.CheckBox()
        Me.solutionTypes = New System.Windows.Forms.Panel()
        Me.largePreview = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.printFile = New System.Windows.Forms.ToolStripButton()
        Me.saveAllButton = New System.Windows.Forms.ToolStripButton()
        Me.saveOneOnly = New System.Windows.Forms.ToolStripButton()
        Me.preview = New System.Windows.Forms.ToolStripButton()
        Me.generateForms = New System.Windows.Forms.ToolStripButton()
        Me.createHeader = New System.Windows.Forms.ToolStripButton()
        Me.numForms = New System.Windows.Forms.ToolStripComboBox()
        Me.clear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.maxProblems = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.uniqueCount = New System.Windows.Forms.NumericUpDown()
        Me.noSolutionCount = New System.Windows.Forms.NumericUpDown()
        Me.infinityCount = New System.Windows.Forms.NumericUpDown()
        Me.positiveAnswers = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.wholeNumbers = New System.Windows.Forms.CheckBox()
        Me.wholeNumbersCount = New System.Windows.Forms.NumericUpDown()
        Me.fractions = New System.Windows.Forms.CheckBox()
        Me.fractionCount = New System.Windows.Forms.NumericUpDown()
        Me.answerTypes = New System.Windows.Forms.CheckBox()
        Me.xAnswerLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.toggleQuestions = New System.Windows.Forms.CheckBox()
        Me.toggleAnswers = New System.Windows.Forms.CheckBox()
        Me.openEnded = New System.Windows.Forms.RadioButton()
        Me.multChoice = New System.Windows.Forms.RadioButton()
        Me.separator = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pageNum = New System.Windows.Forms.NumericUpDown()
        Me.warnings = New System.Windows.Forms.Label()
        Me.hints = New System.Windows.Forms.CheckBox()
        Me.maxCoeff = New System.Windows.Forms.NumericUpDown()
        Me.maxConstant = New System.Windows.Forms.NumericUpDown()
        Me.maxAnswer = New System.Windows.Forms.NumericUpDown()
        Me.randomVar = New System.Windows.Forms.CheckBox()
        Me.var = New System.Windows.Forms.VScrollBar()
        Me.variable = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.panelPreview = New System.Windows.Forms.Panel()
        Me.userViewQuestions = New System.Windows.Forms.RichTextBox()
        Me.userViewAnswers = New System.Windows.Forms.RichTextBox()
        Me.solutionTypes.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.maxProblems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uniqueCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.noSolutionCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.infinityCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wholeNumbersCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fractionCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pageNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxCoeff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxConstant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxAnswer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panelPreview.SuspendLayout()
        Me.SuspendLayout()
        '
        'questionPreview
        '
        Me.questionPreview.BackColor = System.Drawing.Color.White
        Me.questionPreview.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.questionPreview.Location = New System.Drawing.Point(682, 230)
        Me.questionPreview.Name = "questionPreview"
        Me.questionPreview.ReadOnly = True
        Me.questionPreview.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.questionPreview.Size = New System.Drawing.Size(775, 220)
        Me.questionPreview.TabIndex = 177
        Me.questionPreview.Text = ""
        Me.questionPreview.Visible = False
        '
        'answerPreview
        '
        Me.answerPreview.BackColor = System.Drawing.SystemColors.Window
        Me.answerPreview.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.answerPreview.Location = New System.Drawing.Point(871, 211)
        Me.answerPreview.Name = "answerPreview"
        Me.answerPreview.ReadOnly = True
        Me.answerPreview.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.answerPreview.Size = New System.Drawing.Size(157, 220)
        Me.answerPreview.TabIndex = 189
        Me.answerPreview.Text = ""
        Me.answerPreview.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'total
        '
        Me.total.BackColor = System.Drawing.Color.White
        Me.total.Enabled = False
        Me.total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.Location = New System.Drawing.Point(95, 9)
        Me.total.Name = "total"
        Me.total.ReadOnly = True
        Me.total.Size = New System.Drawing.Size(39, 22)
        Me.total.TabIndex = 218
        Me.total.Text = "0"
        Me.total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.total, "Is updated when the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "worksheet is generated." &
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'unique
        '
        Me.unique.AutoSize = True
        Me.unique.BackColor = System.Drawing.Color.Transparent
        Me.unique.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.unique.Location = New System.Drawing.Point(11, 12)
        Me.unique.Name = "unique"
        Me.unique.Size = New System.Drawing.Size(106, 17)
        Me.unique.TabIndex = 10
        Me.unique.Text = "Unique Solutions"
        Me.ToolTip1.SetToolTip(Me.unique, "Number of questions that" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will have a unique solution.")
        Me.unique.UseVisualStyleBackColor = False
        '
        'noSolution
        '
        Me.noSolution.AutoSize = True
        Me.noSolution.BackColor = System.Drawing.Color.Transparent
        Me.noSolution.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.noSolution.Location = New System.Drawing.Point(11, 35)
        Me.noSolution.Name = "noSolution"
        Me.noSolution.Size = New System.Drawing.Size(81, 17)
        Me.noSolution.TabIndex = 13
        Me.noSolution.Text = "No Solution"
        Me.ToolTip1.SetToolTip(Me.noSolution, "Number of questions that" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will have no solution.")
        Me.noSolution.UseVisualStyleBackColor = False
        '
        'infinity
        '
        Me.infinity.AutoSize = True
        Me.infinity.BackColor = System.Drawing.Color.Transparent
        Me.infinity.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.infinity.Location = New System.Drawing.Point(11, 58)
        Me.infinity.Name = "infinity"
        Me.infinity.Size = New System.Drawing.Size(56, 17)
        Me.infinity.TabIndex = 15
        Me.infinity.Text = "Infinity"
        Me.ToolTip1.SetToolTip(Me.infinity, "Number of equations that wil" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "have infinitely many solutions.")
        Me.infinity.UseVisualStyleBackColor = False
        '
        'solutionTypes
        '
        Me.solutionTypes.BackColor = System.Drawing.Color.Transparent
        Me.solutionTypes.BackgroundImage = My.Resources.Resources.panelBackGround
        Me.solutionTypes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.solutionTypes.Controls.Add(Me.unique)
        Me.solutionTypes.Controls.Add(Me.infinity)
        Me.solutionTypes.Controls.Add(Me.noSolution)
        Me.solutionTypes.Location = New System.Drawing.Point(93, 6)
        Me.solutionTypes.Name = "solutionTypes"
        Me.solutionTypes.Size = New System.Drawing.Size(183, 85)
        Me.solutionTypes.TabIndex = 235
        Me.ToolTip1.SetToolTip(Me.solutionTypes, "Questions will generate in")
        '
        'largePreview
        '
        Me.largePreview.BackColor = System.Drawing.Color.Transparent
        Me.largePreview.Location = New System.Drawing.Point(96, 412)
        Me.largePreview.Name = "largePreview"
        Me.largePreview.Size = New System.Drawing.Size(57, 33)
        Me.largePreview.TabIndex = 242
        Me.largePreview.Text = "LP"
        Me.ToolTip1.SetToolTip(Me.largePreview, "Click for a larger" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "preview window" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to open.")
        Me.largePreview.UseVisualStyleBackColor = False
        Me.largePreview.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackgroundImage = My.Resources.Resources.toolBarColor_copy
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.printFile, Me.saveAllButton, Me.saveOneOnly, Me.preview, Me.generateForms, Me.createHeader, Me.numForms, Me.clear, Me.ToolStripSeparator1, Me.ToolStripLabel1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(80, 465)
        Me.ToolStrip1.TabIndex = 190
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'printFile
        '
        Me.printFile.Enabled = False
        Me.printFile.ForeColor = System.Drawing.Color.White
        Me.printFile.Image = CType(resources.GetObject("printFile.Image"), System.Drawing.Image)
        Me.printFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.printFile.Name = "printFile"
        Me.printFile.Size = New System.Drawing.Size(77, 20)
        Me.printFile.Text = "Print"
        Me.printFile.ToolTipText = "Print current worksheet."
        '
        'saveAllButton
        '
        Me.saveAllButton.Enabled = False
        Me.saveAllButton.ForeColor = System.Drawing.Color.White
        Me.saveAllButton.Image = CType(resources.GetObject("saveAllButton.Image"), System.Drawing.Image)
        Me.saveAllButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.saveAllButton.Name = "saveAllButton"
        Me.saveAllButton.Size = New System.Drawing.Size(77, 20)
        Me.saveAllButton.Text = "Save All"
        Me.saveAllButton.ToolTipText = "Save all worksheets."
        '
        'saveOneOnly
        '
        Me.saveOneOnly.Enabled = False
        Me.saveOneOnly.ForeColor = System.Drawing.Color.White
        Me.saveOneOnly.Image = CType(resources.GetObject("saveOneOnly.Image"), System.Drawing.Image)
        Me.saveOneOnly.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.saveOneOnly.Name = "saveOneOnly"
        Me.saveOneOnly.Size = New System.Drawing.Size(77, 20)
        Me.saveOneOnly.Text = "Save Only"
        Me.saveOneOnly.ToolTipText = "Save only this worksheet."
        '
        'preview
        '
        Me.preview.Enabled = False
        Me.preview.ForeColor = System.Drawing.Color.White
        Me.preview.Image = CType(resources.GetObject("preview.Image"), System.Drawing.Image)
        Me.preview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.preview.Name = "preview"
        Me.preview.Size = New System.Drawing.Size(77, 20)
        Me.preview.Text = "Preview"
        Me.preview.ToolTipText = "Preview Worksheet"
        '
        'generateForms
        '
        Me.generateForms.Enabled = False
        Me.generateForms.ForeColor = System.Drawing.Color.White
        Me.generateForms.Image = CType(resources.GetObject("generateForms.Image"), System.Drawing.Image)
        Me.generateForms.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.generateForms.Name = "generateForms"
        Me.generateForms.Size = New System.Drawing.Size(77, 20)
        Me.generateForms.Text = "Generate"
        Me.generateForms.ToolTipText = "Generate Worksheet"
        '
        'createHeader
        '
        Me.createHeader.ForeColor = System.Drawing.Color.White
        Me.createHeader.Image = CType(resources.GetObject("createHeader.Image"), System.Drawing.Image)
        Me.createHeader.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.createHeader.Name = "createHeader"
        Me.createHeader.Size = New System.Drawing.Size(77, 20)
        Me.createHeader.Text = "Header"
        Me.createHeader.ToolTipText = "Create header for worksheet."
        '
        'numForms
        '
        Me.numForms.AutoSize = False
        Me.numForms.DropDownWidth = 35
        Me.numForms.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.numForms.MaxDropDownItems = 5
        Me.numForms.Name = "numForms"
        Me.numForms.Size = New System.Drawing.Size(30, 23)
        Me.numForms.Text = "1"
        Me.numForms.ToolTipText = "Choose the number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of forms."
        '
        'clear
        '
        Me.clear.Enabled = False
        Me.clear.ForeColor = System.Drawing.Color.White
        Me.clear.Image = CType(resources.GetObject("clear.Image"), System.Drawing.Image)
        Me.clear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.clear.Name = "clear"
        Me.clear.Size = New System.Drawing.Size(77, 20)
        Me.clear.Text = "Clear"
        Me.clear.ToolTipText = "Clear questions and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "answers."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(77, 6)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.IsLink = True
        Me.ToolStripLabel1.LinkColor = System.Drawing.Color.White
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(77, 15)
        Me.ToolStripLabel1.Text = "Go To Ralnonix"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(10, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 39)
        Me.Label5.TabIndex = 222
        Me.Label5.Text = "Choose the maximum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "number of questions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "per page."
        '
        'maxProblems
        '
        Me.maxProblems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maxProblems.Location = New System.Drawing.Point(471, 126)
        Me.maxProblems.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.maxProblems.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.maxProblems.Name = "maxProblems"
        Me.maxProblems.Size = New System.Drawing.Size(47, 22)
        Me.maxProblems.TabIndex = 221
        Me.maxProblems.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.maxProblems.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(10, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 219
        Me.Label3.Text = "Total questions"
        '
        'uniqueCount
        '
        Me.uniqueCount.Enabled = False
        Me.uniqueCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uniqueCount.Location = New System.Drawing.Point(212, 15)
        Me.uniqueCount.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.uniqueCount.Name = "uniqueCount"
        Me.uniqueCount.ReadOnly = True
        Me.uniqueCount.Size = New System.Drawing.Size(53, 22)
        Me.uniqueCount.TabIndex = 192
        Me.uniqueCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'noSolutionCount
        '
        Me.noSolutionCount.Enabled = False
        Me.noSolutionCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noSolutionCount.Location = New System.Drawing.Point(212, 38)
        Me.noSolutionCount.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.noSolutionCount.Name = "noSolutionCount"
        Me.noSolutionCount.ReadOnly = True
        Me.noSolutionCount.Size = New System.Drawing.Size(53, 22)
        Me.noSolutionCount.TabIndex = 193
        Me.noSolutionCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'infinityCount
        '
        Me.infinityCount.Enabled = False
        Me.infinityCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.infinityCount.Location = New System.Drawing.Point(212, 61)
        Me.infinityCount.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.infinityCount.Name = "infinityCount"
        Me.infinityCount.ReadOnly = True
        Me.infinityCount.Size = New System.Drawing.Size(53, 22)
        Me.infinityCount.TabIndex = 194
        Me.infinityCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'positiveAnswers
        '
        Me.positiveAnswers.AutoSize = True
        Me.positiveAnswers.BackColor = System.Drawing.Color.Transparent
        Me.positiveAnswers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.positiveAnswers.Location = New System.Drawing.Point(12, 137)
        Me.positiveAnswers.Name = "positiveAnswers"
        Me.positiveAnswers.Size = New System.Drawing.Size(127, 17)
        Me.positiveAnswers.TabIndex = 216
        Me.positiveAnswers.Text = "Positive answers only"
        Me.positiveAnswers.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(10, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 26)
        Me.Label2.TabIndex = 215
        Me.Label2.Text = "Choose a  maximum absolute value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "coefficient for the equati" &
    "on(s)."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(10, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 26)
        Me.Label1.TabIndex = 214
        Me.Label1.Text = "Choose a  maximum absolute value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "constant for the equatio" &
    "n(s)."
        '
        'wholeNumbers
        '
        Me.wholeNumbers.AutoSize = True
        Me.wholeNumbers.BackColor = System.Drawing.Color.Transparent
        Me.wholeNumbers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.wholeNumbers.Enabled = False
        Me.wholeNumbers.Location = New System.Drawing.Point(8, 12)
        Me.wholeNumbers.Name = "wholeNumbers"
        Me.wholeNumbers.Size = New System.Drawing.Size(102, 17)
        Me.wholeNumbers.TabIndex = 195
        Me.wholeNumbers.Text = "Integer Answers"
        Me.wholeNumbers.UseVisualStyleBackColor = False
        '
        'wholeNumbersCount
        '
        Me.wholeNumbersCount.Enabled = False
        Me.wholeNumbersCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wholeNumbersCount.Location = New System.Drawing.Point(212, 106)
        Me.wholeNumbersCount.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.wholeNumbersCount.Name = "wholeNumbersCount"
        Me.wholeNumbersCount.ReadOnly = True
        Me.wholeNumbersCount.Size = New System.Drawing.Size(53, 22)
        Me.wholeNumbersCount.TabIndex = 196
        Me.wholeNumbersCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fractions
        '
        Me.fractions.AutoSize = True
        Me.fractions.BackColor = System.Drawing.Color.Transparent
        Me.fractions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fractions.Enabled = False
        Me.fractions.Location = New System.Drawing.Point(8, 35)
        Me.fractions.Name = "fractions"
        Me.fractions.Size = New System.Drawing.Size(107, 17)
        Me.fractions.TabIndex = 197
        Me.fractions.Text = "Fraction Answers"
        Me.fractions.UseVisualStyleBackColor = False
        '
        'fractionCount
        '
        Me.fractionCount.Enabled = False
        Me.fractionCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fractionCount.Location = New System.Drawing.Point(212, 129)
        Me.fractionCount.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.fractionCount.Name = "fractionCount"
        Me.fractionCount.ReadOnly = True
        Me.fractionCount.Size = New System.Drawing.Size(53, 22)
        Me.fractionCount.TabIndex = 198
        Me.fractionCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'answerTypes
        '
        Me.answerTypes.AutoSize = True
        Me.answerTypes.BackColor = System.Drawing.Color.Transparent
        Me.answerTypes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.answerTypes.Enabled = False
        Me.answerTypes.Location = New System.Drawing.Point(13, 35)
        Me.answerTypes.Name = "answerTypes"
        Me.answerTypes.Size = New System.Drawing.Size(164, 43)
        Me.answerTypes.TabIndex = 212
        Me.answerTypes.Text = "Include 'No solution' an" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'Many solutions' as answer " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "types for multiple choice only."
        Me.answerTypes.UseVisualStyleBackColor = False
        '
        'xAnswerLabel
        '
        Me.xAnswerLabel.AutoSize = True
        Me.xAnswerLabel.BackColor = System.Drawing.Color.Transparent
        Me.xAnswerLabel.Location = New System.Drawing.Point(10, 12)
        Me.xAnswerLabel.Name = "xAnswerLabel"
        Me.xAnswerLabel.Size = New System.Drawing.Size(176, 26)
        Me.xAnswerLabel.TabIndex = 211
        Me.xAnswerLabel.Text = "Choose a  maximum absolute value " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "answer for the equati" &
    "on(s)."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(18, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 13)
        Me.Label4.TabIndex = 210
        Me.Label4.Text = "Choose a variable."
        '
        'toggleQuestions
        '
        Me.toggleQuestions.AutoSize = True
        Me.toggleQuestions.BackColor = System.Drawing.Color.Transparent
        Me.toggleQuestions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toggleQuestions.Location = New System.Drawing.Point(12, 84)
        Me.toggleQuestions.Name = "toggleQuestions"
        Me.toggleQuestions.Size = New System.Drawing.Size(107, 17)
        Me.toggleQuestions.TabIndex = 206
        Me.toggleQuestions.Text = "Shuffle questions"
        Me.toggleQuestions.UseVisualStyleBackColor = False
        '
        'toggleAnswers
        '
        Me.toggleAnswers.AutoSize = True
        Me.toggleAnswers.BackColor = System.Drawing.Color.Transparent
        Me.toggleAnswers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toggleAnswers.Location = New System.Drawing.Point(12, 107)
        Me.toggleAnswers.Name = "toggleAnswers"
        Me.toggleAnswers.Size = New System.Drawing.Size(101, 17)
        Me.toggleAnswers.TabIndex = 205
        Me.toggleAnswers.Text = "Shuffle answers"
        Me.toggleAnswers.UseVisualStyleBackColor = False
        '
        'openEnded
        '
        Me.openEnded.AutoSize = True
        Me.openEnded.BackColor = System.Drawing.Color.Transparent
        Me.openEnded.Location = New System.Drawing.Point(13, 33)
        Me.openEnded.Name = "openEnded"
        Me.openEnded.Size = New System.Drawing.Size(97, 17)
        Me.openEnded.TabIndex = 1
        Me.openEnded.Text = "Free Response"
        Me.openEnded.UseVisualStyleBackColor = False
        '
        'multChoice
        '
        Me.multChoice.AutoSize = True
        Me.multChoice.BackColor = System.Drawing.Color.Transparent
        Me.multChoice.Checked = True
        Me.multChoice.Location = New System.Drawing.Point(13, 8)
        Me.multChoice.Name = "multChoice"
        Me.multChoice.Size = New System.Drawing.Size(97, 17)
        Me.multChoice.TabIndex = 0
        Me.multChoice.TabStop = True
        Me.multChoice.Text = "Multiple Choice"
        Me.multChoice.UseVisualStyleBackColor = False
        '
        'separator
        '
        Me.separator.AutoSize = True
        Me.separator.BackColor = System.Drawing.Color.Transparent
        Me.separator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.separator.Location = New System.Drawing.Point(12, 160)
        Me.separator.Name = "separator"
        Me.separator.Size = New System.Drawing.Size(104, 30)
        Me.separator.TabIndex = 202
        Me.separator.Text = "Include question" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "separator"
        Me.separator.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProgressBar1.Location = New System.Drawing.Point(93, 414)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(375, 17)
        Me.ProgressBar1.Step = 100
        Me.ProgressBar1.TabIndex = 228
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(541, 409)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 230
        Me.Label6.Text = "Form Scroll"
        Me.Label6.Visible = False
        '
        'pageNum
        '
        Me.pageNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pageNum.Location = New System.Drawing.Point(544, 425)
        Me.pageNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.pageNum.Name = "pageNum"
        Me.pageNum.Size = New System.Drawing.Size(52, 20)
        Me.pageNum.TabIndex = 229
        Me.pageNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.pageNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.pageNum.Visible = False
        '
        'warnings
        '
        Me.warnings.AutoSize = True
        Me.warnings.BackColor = System.Drawing.Color.Transparent
        Me.warnings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.warnings.Location = New System.Drawing.Point(282, 333)
        Me.warnings.Name = "warnings"
        Me.warnings.Size = New System.Drawing.Size(69, 13)
        Me.warnings.TabIndex = 231
        Me.warnings.Text = "No warnings."
        '
        'hints
        '
        Me.hints.AutoSize = True
        Me.hints.BackColor = System.Drawing.Color.Transparent
        Me.hints.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.hints.CheckState = My.MySettings.Default.keepHints
        Me.hints.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "keepHints", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.hints.Location = New System.Drawing.Point(12, 196)
        Me.hints.Name = "hints"
        Me.hints.Size = New System.Drawing.Size(116, 17)
        Me.hints.TabIndex = 220
        Me.hints.Text = "Turn off mouse tips"
        Me.hints.UseVisualStyleBackColor = False
        '
        'maxCoeff
        '
        Me.maxCoeff.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "keepCoeffValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.maxCoeff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maxCoeff.Location = New System.Drawing.Point(471, 86)
        Me.maxCoeff.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.maxCoeff.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.maxCoeff.Name = "maxCoeff"
        Me.maxCoeff.Size = New System.Drawing.Size(47, 22)
        Me.maxCoeff.TabIndex = 201
        Me.maxCoeff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.maxCoeff.Value = My.MySettings.Default.keepCoeffValue
        '
        'maxConstant
        '
        Me.maxConstant.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "keepConstValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.maxConstant.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maxConstant.Location = New System.Drawing.Point(471, 54)
        Me.maxConstant.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.maxConstant.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.maxConstant.Name = "maxConstant"
        Me.maxConstant.Size = New System.Drawing.Size(47, 22)
        Me.maxConstant.TabIndex = 200
        Me.maxConstant.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.maxConstant.Value = My.MySettings.Default.keepConstValue
        '
        'maxAnswer
        '
        Me.maxAnswer.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "keepAnswerValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.maxAnswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maxAnswer.Location = New System.Drawing.Point(471, 22)
        Me.maxAnswer.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.maxAnswer.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.maxAnswer.Name = "maxAnswer"
        Me.maxAnswer.Size = New System.Drawing.Size(47, 22)
        Me.maxAnswer.TabIndex = 199
        Me.maxAnswer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.maxAnswer.Value = My.MySettings.Default.keepAnswerValue
        '
        'randomVar
        '
        Me.randomVar.AutoSize = True
        Me.randomVar.BackColor = System.Drawing.Color.Transparent
        Me.randomVar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.randomVar.CheckState = My.MySettings.Default.keepRandomVar
        Me.randomVar.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "keepRandomVar", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.randomVar.Location = New System.Drawing.Point(12, 61)
        Me.randomVar.Name = "randomVar"
        Me.randomVar.Size = New System.Drawing.Size(111, 17)
        Me.randomVar.TabIndex = 207
        Me.randomVar.Text = "Random variables"
        Me.randomVar.UseVisualStyleBackColor = False
        '
        'var
        '
        Me.var.LargeChange = 1
        Me.var.Location = New System.Drawing.Point(73, 36)
        Me.var.Maximum = 24
        Me.var.Minimum = 1
        Me.var.Name = "var"
        Me.var.Size = New System.Drawing.Size(16, 22)
        Me.var.TabIndex = 234
        Me.var.Value = 3
        '
        'variable
        '
        Me.variable.BackColor = System.Drawing.Color.White
        Me.variable.Enabled = False
        Me.variable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.variable.Location = New System.Drawing.Point(44, 36)
        Me.variable.Name = "variable"
        Me.variable.ReadOnly = True
        Me.variable.Size = New System.Drawing.Size(26, 22)
        Me.variable.TabIndex = 233
        Me.variable.Text = "x"
        Me.variable.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.BackgroundImage = My.Resources.Resources.panelBackGround
        Me.GroupBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox3.Controls.Add(Me.multChoice)
        Me.GroupBox3.Controls.Add(Me.openEnded)
        Me.GroupBox3.Location = New System.Drawing.Point(282, 262)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(149, 60)
        Me.GroupBox3.TabIndex = 236
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.panelBackGround
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.toggleQuestions)
        Me.Panel1.Controls.Add(Me.toggleAnswers)
        Me.Panel1.Controls.Add(Me.positiveAnswers)
        Me.Panel1.Controls.Add(Me.var)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.variable)
        Me.Panel1.Controls.Add(Me.randomVar)
        Me.Panel1.Controls.Add(Me.separator)
        Me.Panel1.Controls.Add(Me.hints)
        Me.Panel1.Location = New System.Drawing.Point(93, 167)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(183, 235)
        Me.Panel1.TabIndex = 237
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.panelBackGround
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.answerTypes)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.total)
        Me.Panel2.Location = New System.Drawing.Point(282, 168)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(182, 88)
        Me.Panel2.TabIndex = 238
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.panelBackGround
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.fractions)
        Me.Panel3.Controls.Add(Me.wholeNumbers)
        Me.Panel3.Location = New System.Drawing.Point(93, 97)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(183, 64)
        Me.Panel3.TabIndex = 239
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Resources.panelBackGround
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.xAnswerLabel)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Location = New System.Drawing.Point(282, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(253, 156)
        Me.Panel4.TabIndex = 240
        '
        'panelPreview
        '
        Me.panelPreview.Controls.Add(Me.userViewQuestions)
        Me.panelPreview.Controls.Add(Me.userViewAnswers)
        Me.panelPreview.Location = New System.Drawing.Point(93, 6)
        Me.panelPreview.Name = "panelPreview"
        Me.panelPreview.Size = New System.Drawing.Size(671, 396)
        Me.panelPreview.TabIndex = 241
        Me.panelPreview.Visible = False
        '
        'userViewQuestions
        '
        Me.userViewQuestions.Location = New System.Drawing.Point(6, 0)
        Me.userViewQuestions.Name = "userViewQuestions"
        Me.userViewQuestions.ReadOnly = True
        Me.userViewQuestions.Size = New System.Drawing.Size(504, 396)
        Me.userViewQuestions.TabIndex = 240
        Me.userViewQuestions.Text = ""
        Me.userViewQuestions.Visible = False
        '
        'userViewAnswers
        '
        Me.userViewAnswers.Location = New System.Drawing.Point(516, -2)
        Me.userViewAnswers.Name = "userViewAnswers"
        Me.userViewAnswers.ReadOnly = True
        Me.userViewAnswers.Size = New System.Drawing.Size(153, 398)
        Me.userViewAnswers.TabIndex = 241
        Me.userViewAnswers.Text = ""
        Me.userViewAnswers.Visible = False
        '
        'fPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.BackgroundImage = My.Resources.Resources.toolStripColor
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(544, 465)
        Me.Controls.Add(Me.warnings)
        Me.Controls.Add(Me.maxProblems)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.maxCoeff)
        Me.Controls.Add(Me.uniqueCount)
        Me.Controls.Add(Me.maxConstant)
        Me.Controls.Add(Me.noSolutionCount)
        Me.Controls.Add(Me.maxAnswer)
        Me.Controls.Add(Me.infinityCount)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.wholeNumbersCount)
        Me.Controls.Add(Me.fractionCount)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.solutionTypes)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.panelPreview)
        Me.Controls.Add(Me.largePreview)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.pageNum)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.answerPreview)
        Me.Controls.Add(Me.questionPreview)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fPreview"
        Me.Text = "Equation Challenger"
        Me.solutionTypes.ResumeLayout(False)
        Me.solutionTypes.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.maxProblems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uniqueCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.noSolutionCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.infinityCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wholeNumbersCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fractionCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pageNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxCoeff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxConstant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxAnswer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panelPreview.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents questionPreview As System.Windows.Forms.RichTextBox
    Friend WithEvents answerPreview As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents printFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents saveAllButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents saveOneOnly As System.Windows.Forms.ToolStripButton
    Friend WithEvents generateForms As System.Windows.Forms.ToolStripButton
    Friend WithEvents createHeader As System.Windows.Forms.ToolStripButton
    Friend WithEvents numForms As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents clear As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents maxProblems As System.Windows.Forms.NumericUpDown
    Friend WithEvents hints As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents total As System.Windows.Forms.TextBox
    Friend WithEvents unique As System.Windows.Forms.CheckBox
    Friend WithEvents noSolution As System.Windows.Forms.CheckBox
    Friend WithEvents infinity As System.Windows.Forms.CheckBox
    Friend WithEvents uniqueCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents noSolutionCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents infinityCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents positiveAnswers As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents maxCoeff As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents maxConstant As System.Windows.Forms.NumericUpDown
    Friend WithEvents wholeNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents wholeNumbersCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents fractions As System.Windows.Forms.CheckBox
    Friend WithEvents fractionCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents answerTypes As System.Windows.Forms.CheckBox
    Friend WithEvents xAnswerLabel As System.Windows.Forms.Label
    Friend WithEvents maxAnswer As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents randomVar As System.Windows.Forms.CheckBox
    Friend WithEvents toggleQuestions As System.Windows.Forms.CheckBox
    Friend WithEvents toggleAnswers As System.Windows.Forms.CheckBox
    Friend WithEvents openEnded As System.Windows.Forms.RadioButton
    Friend WithEvents multChoice As System.Windows.Forms.RadioButton
    Friend WithEvents separator As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pageNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents warnings As System.Windows.Forms.Label
    Friend WithEvents var As System.Windows.Forms.VScrollBar
    Friend WithEvents variable As System.Windows.Forms.TextBox
    Friend WithEvents preview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents solutionTypes As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents panelPreview As System.Windows.Forms.Panel
    Friend WithEvents userViewAnswers As System.Windows.Forms.RichTextBox
    Friend WithEvents userViewQuestions As System.Windows.Forms.RichTextBox
    Friend WithEvents largePreview As System.Windows.Forms.Button
End Class
