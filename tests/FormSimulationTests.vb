''' <summary>
''' One test a job, each through FormSimulation as the program creates it and its controls as a
''' person works them. A run ends the program when the form is not visible, so runs use a shown form.
''' </summary>
Public Class FormSimulationTests

    <Fact>
    Public Sub StartShowsDecayConstantAndHalfLife()
        Using form As New FormSimulation()
            ' 2.41 is ln 2 / 0.287682 ≈ 2.4094, shown to two decimals.
            Assert.Equal("0.287682 /", form.TextLambda.Text)
            Assert.Equal("2.41", form.TextHalfLife.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RunLocksControlsAndListsAPercentagePerRoll()
        Using form As New FormSimulation()
            Dim lockedDuringRun = True
            ' The handler runs on every change to the results box during the run, and the And
            ' keeps the flag False once any of the five controls is seen enabled.
            AddHandler form.TextResults.TextChanged,
                Sub() lockedDuringRun = lockedDuringRun And Not (form.ButtonRun.Enabled Or form.UpDownDice.Enabled Or
                    form.UpDownRuns.Enabled Or form.UpDownProbability.Enabled Or form.ComboUnits.Enabled)
            ' With probability 1 the first entry reads 100.0% and each of the other 15 reads
            ' 00.0%.
            form.UpDownProbability.Value = 1
            form.Show()
            form.ButtonRun.PerformClick()

            Dim entries = form.TextResults.Text.Split({vbTab}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(16, entries.Length)
            Assert.Equal("100.0%", entries(0))
            Assert.All(entries.Skip(1), Sub(entry) Assert.Equal("00.0%", entry))
            Assert.True(lockedDuringRun)
            ' Once the run returns, all five controls must be enabled again.
            Assert.True(form.ButtonRun.Enabled And form.UpDownDice.Enabled And form.UpDownRuns.Enabled And
                        form.UpDownProbability.Enabled And form.ComboUnits.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RunDrawsTheLastBarOnTheGraphsBottomRightPixel()
        Using form As New FormSimulation()
            form.UpDownProbability.Value = 0
            form.Show()
            form.ButtonRun.PerformClick()

            Dim graph = DirectCast(form.PictureBoxGraph.Image, Bitmap)
            ' The bitmap must be exactly the picture box's size so that the last bar reaches its
            ' final column and bottom row.
            Assert.Equal(form.PictureBoxGraph.Size, graph.Size)
            Assert.NotEqual(Color.White.ToArgb(), graph.GetPixel(graph.Width - 1, graph.Height - 1).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub EachUnitListRecomputesTheMeasures()
        Using form As New FormSimulation()
            form.ComboDecayConstantUnits.SelectedIndex = 1
            ' 0.004795 is 0.287682 / 60, and 144.57 is 2.4094 × 60, so index 1 of each unit list
            ' scales by 60.
            Assert.Equal("0.004795 /", form.TextLambda.Text)
            form.ComboHalfLifeUnits.SelectedIndex = 1
            Assert.Equal("144.57", form.TextHalfLife.Text)
            ' Index 1 in ComboUnits brings both measures back to their starting text, even though
            ' both unit lists were set to index 1.
            form.ComboUnits.SelectedIndex = 1
            Assert.Equal("0.287682 /", form.TextLambda.Text)
            Assert.Equal("2.41", form.TextHalfLife.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LeavingTheProbabilityBoxRecomputesTheMeasures()
        Using form As New FormSimulation()
            form.Show()
            ' The value is set while the box has focus, and moving ActiveControl to another
            ' control takes focus away, which is what makes the form recompute.
            form.ActiveControl = form.UpDownProbability
            form.UpDownProbability.Value = 0.5D
            form.ActiveControl = form.UpDownDice
            ' 0.693147 is ln 2, so the half-life ln 2 / 0.693147 is exactly 1.
            Assert.Equal("0.693147 /", form.TextLambda.Text)
            Assert.Equal("1", form.TextHalfLife.Text)
        End Using
    End Sub
End Class
