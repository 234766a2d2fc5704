''' <summary>
''' Drives FormMain as the program does: through its NumericUpDowns, its buttons and its own timer.
''' </summary>
Public Class FormMainTests

    ' Show a new FormMain, set k and r0 and press Start.
    Private Shared Function Start(ByVal k As Decimal, ByVal r0 As Decimal) As FormMain
        Dim Form As New FormMain()
        Form.Show()
        Form.NumericUpDownK.Value = k
        Form.NumericUpDownR0.Value = r0
        Form.ButtonStart.PerformClick()
        Return Form
    End Function

    ' Let the form's timer tick until Done holds, for 20 seconds at the most.
    Private Shared Sub Pump(ByVal Done As Func(Of Boolean))
        Dim Until As DateTime = DateTime.Now.AddSeconds(20)
        While Not Done() AndAlso DateTime.Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        End While
    End Sub

    ' The number in a label such as "1.423192 m", in the culture the form wrote it in.
    Private Shared Function Number(ByVal Label As Label) As Double
        Return Double.Parse(Label.Text.Split(" "c)(0))
    End Function

    <Fact>
    Public Sub OpensWithLevelRampAndParticleAtItsStart()
        Using Form As New FormMain()
            Form.Show()
            Assert.Equal(1D, Form.NumericUpDownK.Value)
            Assert.Equal(2D, Form.NumericUpDownR0.Value)
            Assert.Equal("1 kg", Form.LabelMassValue.Text)
            ' 300 px right of the pivot, whose particle corner is at (498, 549).
            Assert.Equal(798, Form.Particle.Left)
            Assert.Equal(549, Form.Particle.Top)
            Assert.Equal(Form.LineRamp.Y1, Form.LineRamp.Y2)
            Assert.False(Form.ButtonStop.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RunEndsByItselfWhenTheParticleFallsBackToThePivotsHeight()
        Using Form As FormMain = Start(1D, 2D)
            Assert.False(Form.NumericUpDownK.Enabled)
            Assert.False(Form.NumericUpDownR0.Enabled)
            Assert.True(Form.ButtonStop.Enabled)

            Pump(Function() Not Form.TimerClock.Enabled)

            Assert.False(Form.TimerClock.Enabled)
            ' The contact force first falls to zero at t = 1.01 s.
            Assert.Equal("0 N", Form.LabelForceValue.Text)
            Assert.Equal(1.01, Number(Form.LabelthetaValue), 2)
            Assert.Equal(1.423, Number(Form.LabelrValue), 3)
            Assert.True(Form.Particle.Top >= 549)
            Assert.True(Form.LineRamp.Y2 < Form.LineRamp.Y1)
            Assert.True(Form.NumericUpDownK.Enabled)
            Assert.True(Form.NumericUpDownR0.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StopHaltsTheRunAtOnceAndStartRunsAgainFromTheBeginning()
        Using Form As FormMain = Start(1D, 2D)
            Pump(Function() Form.LabelthetaValue.Text <> "" AndAlso Number(Form.LabelthetaValue) >= 0.3)
            Form.ButtonStop.PerformClick()

            Assert.False(Form.TimerClock.Enabled)
            Assert.False(Form.ButtonStop.Enabled)
            Assert.True(Form.NumericUpDownK.Enabled)
            Assert.True(Form.NumericUpDownR0.Enabled)
            Dim X2 As Integer = Form.LineRamp.X2
            Dim Y2 As Integer = Form.LineRamp.Y2
            Dim Until As DateTime = DateTime.Now.AddSeconds(0.3)
            Pump(Function() DateTime.Now > Until)
            Assert.Equal(X2, Form.LineRamp.X2)
            Assert.Equal(Y2, Form.LineRamp.Y2)

            Dim ThetaAtStop As String = Form.LabelthetaValue.Text
            Form.ButtonStart.PerformClick()
            Pump(Function() Form.LabelthetaValue.Text <> ThetaAtStop)
            Assert.True(Number(Form.LabelthetaValue) < 0.1)
        End Using
    End Sub

    <Fact>
    Public Sub RunEndsWhenTheParticleReachesThePivotOrTheRampPassesPi()
        ' With k 0.5 the particle slides down to the pivot while the ramp still holds it.
        Using Form As FormMain = Start(0.5D, 2D)
            Pump(Function() Not Form.TimerClock.Enabled)
            Assert.False(Form.TimerClock.Enabled)
            Assert.Equal("0 m", Form.LabelrValue.Text)
            Assert.True(Number(Form.LabelForceValue) > 0)
            Assert.True(Form.NumericUpDownK.Enabled)
        End Using
        ' With k 10 the ramp passes pi with the particle still on it.
        Using Form As FormMain = Start(10D, 2D)
            Pump(Function() Not Form.TimerClock.Enabled)
            Assert.False(Form.TimerClock.Enabled)
            Assert.True(Number(Form.LabelForceValue) > 0)
            Assert.True(Number(Form.LabelthetaValue) > Math.PI)
            Assert.True(Form.NumericUpDownK.Enabled)
        End Using
    End Sub
End Class
