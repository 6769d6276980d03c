<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSimulation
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
        Me.UpDownRuns = New System.Windows.Forms.NumericUpDown()
        Me.LabelRuns = New System.Windows.Forms.Label()
        Me.LabelProbability = New System.Windows.Forms.Label()
        Me.UpDownProbability = New System.Windows.Forms.NumericUpDown()
        Me.ButtonRun = New System.Windows.Forms.Button()
        Me.LabelDice = New System.Windows.Forms.Label()
        Me.UpDownDice = New System.Windows.Forms.NumericUpDown()
        Me.PictureBoxGraph = New System.Windows.Forms.PictureBox()
        Me.TextResults = New System.Windows.Forms.TextBox()
        Me.LabelDecayConstant = New System.Windows.Forms.Label()
        Me.TextLambda = New System.Windows.Forms.TextBox()
        Me.LabelUnits = New System.Windows.Forms.Label()
        Me.ComboUnits = New System.Windows.Forms.ComboBox()
        Me.TextHalfLife = New System.Windows.Forms.TextBox()
        Me.LabelHalfLife = New System.Windows.Forms.Label()
        Me.LabelResults = New System.Windows.Forms.Label()
        Me.ComboDecayConstantUnits = New System.Windows.Forms.ComboBox()
        Me.ComboHalfLifeUnits = New System.Windows.Forms.ComboBox()
        Me.LabelNucleiAxis = New System.Windows.Forms.Label()
        Me.LabelTimeAxis = New System.Windows.Forms.Label()
        Me.LabelZeroN = New System.Windows.Forms.Label()
        Me.Label0time = New System.Windows.Forms.Label()
        CType(Me.UpDownRuns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownProbability, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownDice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UpDownRuns
        '
        Me.UpDownRuns.Location = New System.Drawing.Point(401, 525)
        Me.UpDownRuns.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.UpDownRuns.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDownRuns.Name = "UpDownRuns"
        Me.UpDownRuns.Size = New System.Drawing.Size(74, 20)
        Me.UpDownRuns.TabIndex = 6
        Me.UpDownRuns.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'LabelRuns
        '
        Me.LabelRuns.AutoSize = True
        Me.LabelRuns.Location = New System.Drawing.Point(310, 527)
        Me.LabelRuns.Name = "LabelRuns"
        Me.LabelRuns.Size = New System.Drawing.Size(80, 13)
        Me.LabelRuns.TabIndex = 5
        Me.LabelRuns.Text = "Number of rolls:"
        '
        'LabelProbability
        '
        Me.LabelProbability.Location = New System.Drawing.Point(9, 558)
        Me.LabelProbability.Name = "LabelProbability"
        Me.LabelProbability.Size = New System.Drawing.Size(160, 18)
        Me.LabelProbability.TabIndex = 1
        Me.LabelProbability.Text = "Probability of ""decaying"" per roll:"
        '
        'UpDownProbability
        '
        Me.UpDownProbability.DecimalPlaces = 5
        Me.UpDownProbability.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UpDownProbability.Location = New System.Drawing.Point(178, 556)
        Me.UpDownProbability.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDownProbability.Name = "UpDownProbability"
        Me.UpDownProbability.Size = New System.Drawing.Size(118, 20)
        Me.UpDownProbability.TabIndex = 2
        Me.UpDownProbability.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'ButtonRun
        '
        Me.ButtonRun.Location = New System.Drawing.Point(881, 524)
        Me.ButtonRun.Name = "ButtonRun"
        Me.ButtonRun.Size = New System.Drawing.Size(131, 52)
        Me.ButtonRun.TabIndex = 7
        Me.ButtonRun.Text = "Run Simulation"
        Me.ButtonRun.UseVisualStyleBackColor = True
        '
        'LabelDice
        '
        Me.LabelDice.AutoSize = True
        Me.LabelDice.Location = New System.Drawing.Point(9, 527)
        Me.LabelDice.Name = "LabelDice"
        Me.LabelDice.Size = New System.Drawing.Size(160, 13)
        Me.LabelDice.TabIndex = 3
        Me.LabelDice.Text = "Starting number of dice ""nuclei"":"
        '
        'UpDownDice
        '
        Me.UpDownDice.Location = New System.Drawing.Point(178, 525)
        Me.UpDownDice.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.UpDownDice.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDownDice.Name = "UpDownDice"
        Me.UpDownDice.Size = New System.Drawing.Size(118, 20)
        Me.UpDownDice.TabIndex = 4
        Me.UpDownDice.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'PictureBoxGraph
        '
        Me.PictureBoxGraph.BackColor = System.Drawing.Color.White
        Me.PictureBoxGraph.Location = New System.Drawing.Point(17, 0)
        Me.PictureBoxGraph.Name = "PictureBoxGraph"
        Me.PictureBoxGraph.Size = New System.Drawing.Size(1001, 500)
        Me.PictureBoxGraph.TabIndex = 9
        Me.PictureBoxGraph.TabStop = False
        '
        'TextResults
        '
        Me.TextResults.AcceptsReturn = True
        Me.TextResults.AcceptsTab = True
        Me.TextResults.Location = New System.Drawing.Point(179, 592)
        Me.TextResults.Multiline = True
        Me.TextResults.Name = "TextResults"
        Me.TextResults.ReadOnly = True
        Me.TextResults.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextResults.Size = New System.Drawing.Size(833, 63)
        Me.TextResults.TabIndex = 10
        '
        'LabelDecayConstant
        '
        Me.LabelDecayConstant.Location = New System.Drawing.Point(310, 558)
        Me.LabelDecayConstant.Name = "LabelDecayConstant"
        Me.LabelDecayConstant.Size = New System.Drawing.Size(85, 18)
        Me.LabelDecayConstant.TabIndex = 11
        Me.LabelDecayConstant.Text = "Decay constant:"
        '
        'TextLambda
        '
        Me.TextLambda.Location = New System.Drawing.Point(401, 556)
        Me.TextLambda.Name = "TextLambda"
        Me.TextLambda.ReadOnly = True
        Me.TextLambda.Size = New System.Drawing.Size(102, 20)
        Me.TextLambda.TabIndex = 13
        '
        'LabelUnits
        '
        Me.LabelUnits.AutoSize = True
        Me.LabelUnits.Location = New System.Drawing.Point(506, 527)
        Me.LabelUnits.Name = "LabelUnits"
        Me.LabelUnits.Size = New System.Drawing.Size(179, 13)
        Me.LabelUnits.TabIndex = 14
        Me.LabelUnits.Text = "Unit of time represented by each roll:"
        '
        'ComboUnits
        '
        Me.ComboUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboUnits.FormattingEnabled = True
        Me.ComboUnits.Items.AddRange(New Object() {"millisecond", "second", "minute", "hour", "day", "week", "year"})
        Me.ComboUnits.Location = New System.Drawing.Point(691, 524)
        Me.ComboUnits.Name = "ComboUnits"
        Me.ComboUnits.Size = New System.Drawing.Size(174, 21)
        Me.ComboUnits.TabIndex = 15
        '
        'TextHalfLife
        '
        Me.TextHalfLife.Location = New System.Drawing.Point(677, 556)
        Me.TextHalfLife.Name = "TextHalfLife"
        Me.TextHalfLife.ReadOnly = True
        Me.TextHalfLife.Size = New System.Drawing.Size(94, 20)
        Me.TextHalfLife.TabIndex = 17
        '
        'LabelHalfLife
        '
        Me.LabelHalfLife.Location = New System.Drawing.Point(617, 559)
        Me.LabelHalfLife.Name = "LabelHalfLife"
        Me.LabelHalfLife.Size = New System.Drawing.Size(54, 18)
        Me.LabelHalfLife.TabIndex = 16
        Me.LabelHalfLife.Text = "Half life:"
        '
        'LabelResults
        '
        Me.LabelResults.Location = New System.Drawing.Point(9, 592)
        Me.LabelResults.Name = "LabelResults"
        Me.LabelResults.Size = New System.Drawing.Size(160, 41)
        Me.LabelResults.TabIndex = 18
        Me.LabelResults.Text = "Percentage of dice ""nuclei"" remaining after successive rolls:"
        '
        'ComboDecayConstantUnits
        '
        Me.ComboDecayConstantUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDecayConstantUnits.FormattingEnabled = True
        Me.ComboDecayConstantUnits.Items.AddRange(New Object() {"millisecond", "second", "minute", "hour", "day", "week", "year"})
        Me.ComboDecayConstantUnits.Location = New System.Drawing.Point(509, 555)
        Me.ComboDecayConstantUnits.Name = "ComboDecayConstantUnits"
        Me.ComboDecayConstantUnits.Size = New System.Drawing.Size(89, 21)
        Me.ComboDecayConstantUnits.TabIndex = 19
        '
        'ComboHalfLifeUnits
        '
        Me.ComboHalfLifeUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboHalfLifeUnits.FormattingEnabled = True
        Me.ComboHalfLifeUnits.Items.AddRange(New Object() {"millisecond", "second", "minute", "hour", "day", "week", "year"})
        Me.ComboHalfLifeUnits.Location = New System.Drawing.Point(777, 555)
        Me.ComboHalfLifeUnits.Name = "ComboHalfLifeUnits"
        Me.ComboHalfLifeUnits.Size = New System.Drawing.Size(89, 21)
        Me.ComboHalfLifeUnits.TabIndex = 20
        '
        'LabelNucleiAxis
        '
        Me.LabelNucleiAxis.AutoSize = True
        Me.LabelNucleiAxis.BackColor = System.Drawing.Color.Transparent
        Me.LabelNucleiAxis.Location = New System.Drawing.Point(1, 10)
        Me.LabelNucleiAxis.Name = "LabelNucleiAxis"
        Me.LabelNucleiAxis.Size = New System.Drawing.Size(15, 13)
        Me.LabelNucleiAxis.TabIndex = 21
        Me.LabelNucleiAxis.Text = "N"
        '
        'LabelTimeAxis
        '
        Me.LabelTimeAxis.AutoSize = True
        Me.LabelTimeAxis.BackColor = System.Drawing.Color.Transparent
        Me.LabelTimeAxis.Location = New System.Drawing.Point(986, 503)
        Me.LabelTimeAxis.Name = "LabelTimeAxis"
        Me.LabelTimeAxis.Size = New System.Drawing.Size(26, 13)
        Me.LabelTimeAxis.TabIndex = 22
        Me.LabelTimeAxis.Text = "time"
        '
        'LabelZeroN
        '
        Me.LabelZeroN.AutoSize = True
        Me.LabelZeroN.BackColor = System.Drawing.Color.Transparent
        Me.LabelZeroN.Location = New System.Drawing.Point(3, 487)
        Me.LabelZeroN.Name = "LabelZeroN"
        Me.LabelZeroN.Size = New System.Drawing.Size(13, 13)
        Me.LabelZeroN.TabIndex = 23
        Me.LabelZeroN.Text = "0"
        '
        'Label0time
        '
        Me.Label0time.AutoSize = True
        Me.Label0time.BackColor = System.Drawing.Color.Transparent
        Me.Label0time.Location = New System.Drawing.Point(15, 503)
        Me.Label0time.Name = "Label0time"
        Me.Label0time.Size = New System.Drawing.Size(13, 13)
        Me.Label0time.TabIndex = 24
        Me.Label0time.Text = "0"
        '
        'FormSimulation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(1018, 667)
        Me.Controls.Add(Me.Label0time)
        Me.Controls.Add(Me.LabelZeroN)
        Me.Controls.Add(Me.LabelTimeAxis)
        Me.Controls.Add(Me.LabelNucleiAxis)
        Me.Controls.Add(Me.ComboHalfLifeUnits)
        Me.Controls.Add(Me.ComboDecayConstantUnits)
        Me.Controls.Add(Me.LabelResults)
        Me.Controls.Add(Me.TextHalfLife)
        Me.Controls.Add(Me.LabelHalfLife)
        Me.Controls.Add(Me.ComboUnits)
        Me.Controls.Add(Me.LabelUnits)
        Me.Controls.Add(Me.TextLambda)
        Me.Controls.Add(Me.LabelDecayConstant)
        Me.Controls.Add(Me.TextResults)
        Me.Controls.Add(Me.PictureBoxGraph)
        Me.Controls.Add(Me.LabelDice)
        Me.Controls.Add(Me.UpDownDice)
        Me.Controls.Add(Me.ButtonRun)
        Me.Controls.Add(Me.LabelProbability)
        Me.Controls.Add(Me.UpDownProbability)
        Me.Controls.Add(Me.LabelRuns)
        Me.Controls.Add(Me.UpDownRuns)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormSimulation"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = """Radioactive Dice"" Decay Simulation (c) 2012 Alex Sample"
        CType(Me.UpDownRuns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownProbability, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownDice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UpDownRuns As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelRuns As System.Windows.Forms.Label
    Friend WithEvents LabelProbability As System.Windows.Forms.Label
    Friend WithEvents UpDownProbability As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonRun As System.Windows.Forms.Button
    Friend WithEvents LabelDice As System.Windows.Forms.Label
    Friend WithEvents UpDownDice As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBoxGraph As System.Windows.Forms.PictureBox
    Friend WithEvents TextResults As System.Windows.Forms.TextBox
    Friend WithEvents LabelDecayConstant As System.Windows.Forms.Label
    Friend WithEvents TextLambda As System.Windows.Forms.TextBox
    Friend WithEvents LabelUnits As System.Windows.Forms.Label
    Friend WithEvents ComboUnits As System.Windows.Forms.ComboBox
    Friend WithEvents TextHalfLife As System.Windows.Forms.TextBox
    Friend WithEvents LabelHalfLife As System.Windows.Forms.Label
    Friend WithEvents LabelResults As System.Windows.Forms.Label
    Friend WithEvents ComboDecayConstantUnits As System.Windows.Forms.ComboBox
    Friend WithEvents ComboHalfLifeUnits As System.Windows.Forms.ComboBox
    Friend WithEvents LabelNucleiAxis As System.Windows.Forms.Label
    Friend WithEvents LabelTimeAxis As System.Windows.Forms.Label
    Friend WithEvents LabelZeroN As System.Windows.Forms.Label
    Friend WithEvents Label0time As System.Windows.Forms.Label

End Class
