Public Class FormSimulation

    Private CanvasBitmap As Bitmap
    ''' <summary>
    ''' Seconds per unit, indexed in the same order as the three unit combo boxes (millisecond to
    ''' year); a year is 52 weeks, 31,449,600 s.
    ''' </summary>
    Private units(6) As Double 'Contains the values for different units of time

    Private Sub ButtonRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRun.Click

        'Disable controls
        ButtonRun.Enabled = False
        ' The run calls DoEvents, so these stay disabled to stop a second click or a setting
        ' change from starting or altering a run part-way through.
        UpDownDice.Enabled = False
        UpDownRuns.Enabled = False
        UpDownProbability.Enabled = False
        ComboUnits.Enabled = False

        'Run the simulation
        RunSimulation()

        're-enable controls
        UpDownDice.Enabled = True
        ButtonRun.Enabled = True
        UpDownRuns.Enabled = True
        UpDownProbability.Enabled = True
        ComboUnits.Enabled = True

    End Sub


    Private Sub RunSimulation()

        Dim dice, rolls, successes As Long
        Dim probability As Double
        Dim RandomNumber As Double
        Dim XPos, YPos As Double
        Dim StartingDice As Long

        ClearCanvas()

        'reset text
        TextResults.Text = ""


        'set initial values based on user input
        probability = CDbl(UpDownProbability.Value)
        rolls = CLng(UpDownRuns.Value)
        dice = CLng(UpDownDice.Value)
        StartingDice = dice

        UpdateMeasures(probability)

        ' Seeds Rnd from the system timer so each run gives a different sequence.
        Randomize()

        DrawPrediction(dice, probability, rolls)

        'iterate through each of the turns in the simulation
        For i As Long = 0 To rolls

            'exit if the user closed the form
            If Me.Visible = False Then
                End
            End If

            successes = 0

            'update graph before each turn
            XPos = XPosition(i, rolls)
            ' A bar is drawn before the roll decays any dice, so the first bar is always 100% and
            ' rolls+1 bars are drawn in all.
            YPos = YPosition(dice, StartingDice)

            'show how much is left as a percentage
            TextResults.AppendText(Format(((dice * 100) / (StartingDice)), "00.0") & "%" & vbTab)

            'draw a line
            DrawLine(XPos, YPos, StartingDice, Pens.Black)

            'iterate through each die available to the simulation
            For j As Long = 1 To dice

                'generate a random number between 0 and 1
                RandomNumber = Rnd()

                'if the random number is less than the specified probability
                If RandomNumber < probability Then

                    'add to successes
                    successes = successes + 1

                End If

                Application.DoEvents()
            Next

            'delete the amount of successes as the nuclei have "decayed"
            dice = dice - successes

            ' DoEvents lets a form close be seen; End then stops the whole application at the
            ' start of the next roll.
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Draws the expected curve N = N0(1-p)^t as 1001 thin bars, with t running from 0 to Runs
    ''' rolls. For 1000 dice, p = 0.25 and 15 rolls, bar 500 is at t = 7.5 and about 115.6 dice.
    ''' </summary>
    Private Sub DrawPrediction(ByVal StartingDice As Long, ByVal Probability As Double, ByVal Runs As Long)

        Dim ExpectedDice As Double
        Dim ExpectedDiceX, ExpectedDiceY As Double

        'calculate the possible points that the prediction may take
        For i As Long = 0 To 1000
            'draw points at every specified amount so that the graph is fairly smooth

            'calculate the no. of atoms remaining at this stage (based on percentage of total)
            ExpectedDice = StartingDice * ((1 - Probability) ^ ((i * Runs) / 1000))
            ExpectedDiceX = XPosition(i, 1000)
            ExpectedDiceY = YPosition(ExpectedDice, StartingDice)

            'draw a line
            DrawLine(ExpectedDiceX, ExpectedDiceY, StartingDice, Pens.SkyBlue)

        Next

    End Sub
    ''' <summary>
    ''' Width-1 maps the last division to the last column of the bitmap, which has the picture box's size.
    ''' </summary>
    Private Function XPosition(ByVal XCoordinate As Double, ByVal Divisions As Double) As Double
        'based on a fraction, creates a coordinate based on the width of the picture
        Return XCoordinate * (PictureBoxGraph.Width - 1) / Divisions
    End Function
    ''' <summary>
    ''' Full count maps to y = 0 (top) and zero maps to y = Height (the baseline).
    ''' </summary>
    Private Function YPosition(ByVal YCoordinate As Double, ByVal StartingDice As Long) As Double
        ' Returns the height of graph by taking away from the total height of the chart.
        Return PictureBoxGraph.Height - ((YCoordinate * PictureBoxGraph.Height) / StartingDice)
    End Function
    '/////////////////////////////////////////////////////

    Private Function CalculateDecayConstant(ByVal probability As Double)

        'converts the unitary decay constant to the unit with which to represent each roll.
        'lambda is always measured in inverse units of time, so if "seconds" are measured, the decay constant for the half second (500ms) will be half that of the second (1000ms).
        Return (-Math.Log(1 - probability)) * units(ComboDecayConstantUnits.SelectedIndex) / units(ComboUnits.SelectedIndex)

    End Function

    ''' <summary>
    ''' For p = 0.25 the half-life is 2.41 rolls; with minute rolls shown in seconds that is about
    ''' 144.6.
    ''' </summary>
    Private Function CalculateHalfLife(ByVal probability As Double)

        'In contrast, the half for a measured unit time is not relative to the unit chosen to represent a roll.
        'If seconds are measured, and the roll is set to represent minutes, it will take minutes to reach half the current no. of nuclei.
        Return (Math.Log(2) / (-Math.Log(1 - probability))) / units(ComboHalfLifeUnits.SelectedIndex) * units(ComboUnits.SelectedIndex)

    End Function

    ''' <summary>
    ''' With p = 0.25, minute rolls and lambda per second, the constant is 0.2877/60, about
    ''' 0.004795.
    ''' </summary>
    Private Sub UpdateMeasures(ByVal probability As Double)

        'update the values in the form to match based on the current values.
        TextLambda.Text = Format(CalculateDecayConstant(probability), "0.######") & " /"
        TextHalfLife.Text = Format(CalculateHalfLife(probability), "0.##")

    End Sub

    Private Sub DrawLine(ByVal X As Double, ByVal Y As Double, ByVal StartingDice As Long, ByVal ChosenPen As Pen)

        'draws a line to a point from the bottom of the image (0 rows).
        Dim BottomPoint, TopPoint As New Point
        Dim g As Graphics

        g = Graphics.FromImage(CanvasBitmap)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        'select the bottom of the graph, then the top, to draw the vertical line
        BottomPoint.X = CInt(X)
        ' YPosition of 0 is the baseline, so each bar runs up from the baseline to Y.
        BottomPoint.Y = CInt(YPosition(0, StartingDice))
        TopPoint.X = CInt(X)
        TopPoint.Y = CInt(Y)

        'draw the line
        g.DrawLine(ChosenPen, BottomPoint, TopPoint)

        'update the picture
        PictureBoxGraph.Image = CanvasBitmap
        g.Dispose()

    End Sub

    Private Sub ClearCanvas()

        'deletes the content of the graph
        Dim g As Graphics

        g = Graphics.FromImage(CanvasBitmap)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.Clear(PictureBoxGraph.BackColor)
        PictureBoxGraph.Image = CanvasBitmap
        g.Dispose()

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CanvasBitmap = New Bitmap(PictureBoxGraph.Width, PictureBoxGraph.Height)

        'set up units
        units(0) = 0.001
        units(1) = 1
        units(2) = 60
        units(3) = units(2) * 60
        units(4) = units(3) * 24
        units(5) = units(4) * 7
        units(6) = units(5) * 52

        ' Each assignment raises ComboUnitsChanged, which skips the update until all three combos
        ' have a selection, so the first two assignments compute nothing.
        ComboHalfLifeUnits.SelectedIndex = 2
        ComboDecayConstantUnits.SelectedIndex = 2
        ComboUnits.SelectedIndex = 2

    End Sub

    'select a different unit of time
    Private Sub ComboUnitsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboUnits.SelectedIndexChanged, ComboDecayConstantUnits.SelectedIndexChanged, ComboHalfLifeUnits.SelectedIndexChanged

        'update measures when there is a change
        If ComboUnits.SelectedIndex > -1 And ComboDecayConstantUnits.SelectedIndex > -1 And ComboHalfLifeUnits.SelectedIndex > -1 Then

            Dim probability As Double
            probability = CDbl(UpDownProbability.Value)
            UpdateMeasures(probability)

        End If

    End Sub

    ''' <summary>
    ''' Validating fires when focus leaves the box, not on every spin.
    ''' </summary>
    Private Sub UpDownProbability_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownProbability.Validating

        'update measures when there is a change
        Dim probability As Double
        probability = CDbl(UpDownProbability.Value)
        UpdateMeasures(probability)

    End Sub
End Class
