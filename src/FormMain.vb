Imports System.Math
''' <summary>
''' The ramp angle is k*TheTime and the motion formulas treat k and r0 as constants, so they are
''' only read when a run starts.
''' </summary>
Public Class FormMain
    ' The simulation can happen in either of two phases:
    '   1) OnRamp = True    The particle is on the ramp. Compute its
    '                       position according to Newtonian theory.
    '   2) OnRamp = False   The particle has left the ramp. Compute its
    '                       position according to projectile motion.

    ' Variables in SI units. TheTime is the current simulation time in
    ' seconds. OnRamp indicates that the particle is on the ramp.
    ' The ramp's angle is theta = k*TheTime.
    ' g is the acceleration of gravity.
    Dim TheTime As Single
    Dim OnRamp As Boolean
    Dim k As Single        ' the angular speed in rad/s
    Dim r0 As Single       ' in m
    Dim g As Single        ' in m/s/s
    Dim mass As Single     ' in kg

    ' These are needed when the particle leaves the ramp during projectile motion
    Dim x0, y0 As Single        ' The position at launch time
    Dim vx, vy As Single        ' The velocity at launch time
    Dim LaunchTime As Single    ' Starting time of the projectile motion phase

    ' Scale needed for conversion to and from SI units.
    ' Timer interval is in milliseconds.
    Dim StartingPositionInPixels As Single ' in pixels

    ' Initialize the variables.
    Sub New()
        k = 1
        r0 = 2.0
        g = 9.81
        mass = 1
        StartingPositionInPixels = 300

        ' Set up and initialize the Form.
        InitializeComponent()

        ' Put the particle at the starting position
        Particle.Left = 498 + r0 * (StartingPositionInPixels / r0)
        Particle.Top = 549

        ' Give k and r0 their default values
        NumericUpDownK.Value = k
        ' Assigning Value throws if it is outside the control's Minimum and Maximum, so these
        ' defaults must stay in range.
        NumericUpDownR0.Value = r0

        ' Display particle's mass
        LabelMassValue.Text = mass & " kg"
    End Sub

    ' Update the ramp with the current value of theta. Stop the
    ' simulation when theta passes pi rad.
    Private Sub UpdateRamp()
        If k * TheTime <= PI Then
            ' The ramp pivots at (500, 550) as set in the designer, and is drawn 750 pixels long.
            ' Y is subtracted because screen y grows downward.
            Me.LineRamp.X2 = 500 + 750 * Cos(k * TheTime)
            Me.LineRamp.Y2 = 550 - 750 * Sin(k * TheTime)
        Else
            StopSimulation()
        End If
    End Sub

    ' Update the particle's position depending on whether it is on the
    ' ramp or flying in projectile motion.
    Private Sub UpdateParticlePosition()
        Dim NormalF As Single ' The normal force supplied by the ramp. Causes a frictional force needed for the particle to travel
        'with the ramp as long as the normal force is positive


        Dim ParticleX, ParticleY As Single ' The current particle's position in meters in x and y
        Dim r As Single 'Polar form radius of the ramp as a function of angular speed times time

        If OnRamp Then
            ' The particle is on the ramp.
            NormalF = NormalForce(TheTime)
            ' Divides by k, so k must be nonzero. At t = 0 this gives r = r0.
            r = r0 * Cosh(k * TheTime) + g / (2 * k ^ 2) * (Sin(k * TheTime) - Sinh(k * TheTime))

            ' Convert polar form of r and theta to rectangular form x and y
            ParticleX = r * Cos(k * TheTime)
            ParticleY = r * Sin(k * TheTime)

            ' Check if the particle has just left the ramp
            If NormalF <= 0 Then
                NormalF = 0
                OnRamp = False
                LaunchTime = TheTime
                x0 = ParticleX
                y0 = ParticleY
                ' This turns the speed along the ramp and the speed across it into x and y
                ' velocity. It must run before TheTime advances, because both speed functions read
                ' TheTime.
                vx = ParticleParallelSpeed() * Cos(k * TheTime) - ParticlePerpendicularSpeed() * Sin(k * TheTime)

                vy = ParticleParallelSpeed() * Sin(k * TheTime) + ParticlePerpendicularSpeed() * Cos(k * TheTime)


            End If

            ' Check if the particle's center has reached the center of the coordinate system. Stop the simulation if it has
            If r <= 0 Then
                ' Clamped only so the label never shows a negative radius.
                r = 0
                StopSimulation()
            End If

            ' Update the coordinates
            LabelrValue.Text = r & " m"
            LabelthetaValue.Text = k * TheTime & " rad"
            LabelForceValue.Text = NormalF & " N"

        Else
            ' The particle is flying in projectile motion.
            ' Simply use constant acceleration equations.
            ParticleX = x0 + vx * (TheTime - LaunchTime)
            ParticleY = y0 + vy * (TheTime - LaunchTime) - 0.5 * g * (TheTime - LaunchTime) ^ 2
            ' Flight ends when the particle falls back to the pivot's height.
            If ParticleY <= 0 Then
                StopSimulation()
            End If

        End If

        ' Update the particle's position. The x coordinate is relative to the center of the coordinate system, which is at 498 in pixels in the x direction. 549 is the location of the center in pixels in the y direction
        Particle.Left = 498 + ParticleX * (StartingPositionInPixels / r0)
        ' Scale is StartingPositionInPixels / r0 pixels per metre, so the start point is always
        ' 300 pixels from the pivot. For r0 = 2 that is 150 px/m. 498 and 549 sit just left of and
        ' above the pivot because Left and Top place the corner of the 3-pixel particle.
        Particle.Top = 549 - ParticleY * (StartingPositionInPixels / r0)


    End Sub

    ' Compute the speeds of the particle along and perpendicular to the ramp.
    Private Function ParticleParallelSpeed() As Single
        ' This is dr/dt, the time derivative of the r formula in UpdateParticlePosition.
        Return k * r0 * Sinh(k * TheTime) + g / (2 * k) * (Cos(k * TheTime) - Cosh(k * TheTime))
    End Function
    Private Function ParticlePerpendicularSpeed() As Single
        ' This is k*r, using the same r expression, so both must change together.
        Return k * (r0 * Cosh(k * TheTime) + g / (2 * k ^ 2) * (Sin(k * TheTime) - Sinh(k * TheTime)))
    End Function
    ' The normal force exerted by the ramp on the particle is given by the following formula. Remember that mass and g are a single
    ' This normal force has to be greater than zero and stays positive as long as g is not too big and theta is small enough
    Private Function NormalForce(t As Single) As Single
        ' At t = 0 this is m(-g + 2g) = mg, which is 9.81 N for 1 kg.
        Return mass * (2 * k ^ 2 * r0 * Sinh(k * t) - g * Cosh(k * t) + 2 * g * Cos(k * t))
    End Function

    ' On a timer tick, update the ramp and the particle.
    Private Sub TimerClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerClock.Tick
        ' Increment the time by THE time step
        TheTime = TheTime + 0.01

        ' Update the ramp and the particle's position
        UpdateRamp()
        ' StopSimulation in UpdateRamp does not abort this tick, so the particle still moves once
        ' more.
        UpdateParticlePosition()
    End Sub

    ' Start the simulation.
    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.Click
        StartSimulation()
    End Sub

    ' Stop the simulation.
    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click
        StopSimulation()
    End Sub
    ' To stop the simulation, disable the timer, the stop button
    ' and enable k and r0.
    ' Timer is disabled, hence will not run the timer tick code unless
    ' the timer is re-enabled.
    Private Sub StopSimulation()
        TimerClock.Enabled = False
        ButtonStop.Enabled = False
        NumericUpDownK.Enabled = True
        NumericUpDownR0.Enabled = True
    End Sub

    ' To start the simulation, you should reset the time to zero,
    ' set the particle to be on the ramp, get values of k and r0
    ' from the NumericUpDown's, enable the timer and the stop button,
    ' and disable k and r0.
    ' When time is enabled, the timer will send timer ticks that will
    ' run the program and update the drawn image
    Private Sub StartSimulation()
        ' Start on the ramp
        TheTime = 0
        OnRamp = True

        ' Get angular speed and radius from user input
        k = Convert.ToSingle(NumericUpDownK.Value)
        r0 = Convert.ToSingle(NumericUpDownR0.Value)

        ' Enable the timer and the stop button.
        TimerClock.Enabled = True
        ButtonStop.Enabled = True

        ' Disable k and r0.
        NumericUpDownK.Enabled = False
        NumericUpDownR0.Enabled = False

    End Sub

End Class
