<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Particle = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.LineRamp = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.TimerClock = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxButtons = New System.Windows.Forms.GroupBox()
        Me.LabelMassValue = New System.Windows.Forms.Label()
        Me.LabelMass = New System.Windows.Forms.Label()
        Me.LabelthetaValue = New System.Windows.Forms.Label()
        Me.Labeltheta = New System.Windows.Forms.Label()
        Me.LabelrValue = New System.Windows.Forms.Label()
        Me.Labelr = New System.Windows.Forms.Label()
        Me.LabelForceValue = New System.Windows.Forms.Label()
        Me.LabelForce = New System.Windows.Forms.Label()
        Me.LabelUnits2 = New System.Windows.Forms.Label()
        Me.LabelUnits1 = New System.Windows.Forms.Label()
        Me.LabelPosition = New System.Windows.Forms.Label()
        Me.LabelAngularSpeed = New System.Windows.Forms.Label()
        Me.NumericUpDownR0 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownK = New System.Windows.Forms.NumericUpDown()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.GroupBoxButtons.SuspendLayout()
        CType(Me.NumericUpDownR0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Particle, Me.LineRamp})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1001, 646)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'Particle
        '
        Me.Particle.BorderColor = System.Drawing.Color.Black
        Me.Particle.FillColor = System.Drawing.Color.Black
        Me.Particle.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Particle.Location = New System.Drawing.Point(100, 100)
        Me.Particle.Name = "Particle"
        Me.Particle.Size = New System.Drawing.Size(3, 3)
        '
        'LineRamp
        '
        Me.LineRamp.BorderColor = System.Drawing.Color.Gray
        Me.LineRamp.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.LineRamp.Name = "LineRamp"
        Me.LineRamp.X1 = 500
        Me.LineRamp.X2 = 1000
        Me.LineRamp.Y1 = 550
        Me.LineRamp.Y2 = 550
        '
        'TimerClock
        '
        Me.TimerClock.Interval = 10
        '
        'GroupBoxButtons
        '
        Me.GroupBoxButtons.Controls.Add(Me.LabelMassValue)
        Me.GroupBoxButtons.Controls.Add(Me.LabelMass)
        Me.GroupBoxButtons.Controls.Add(Me.LabelthetaValue)
        Me.GroupBoxButtons.Controls.Add(Me.Labeltheta)
        Me.GroupBoxButtons.Controls.Add(Me.LabelrValue)
        Me.GroupBoxButtons.Controls.Add(Me.Labelr)
        Me.GroupBoxButtons.Controls.Add(Me.LabelForceValue)
        Me.GroupBoxButtons.Controls.Add(Me.LabelForce)
        Me.GroupBoxButtons.Controls.Add(Me.LabelUnits2)
        Me.GroupBoxButtons.Controls.Add(Me.LabelUnits1)
        Me.GroupBoxButtons.Controls.Add(Me.LabelPosition)
        Me.GroupBoxButtons.Controls.Add(Me.LabelAngularSpeed)
        Me.GroupBoxButtons.Controls.Add(Me.NumericUpDownR0)
        Me.GroupBoxButtons.Controls.Add(Me.NumericUpDownK)
        Me.GroupBoxButtons.Controls.Add(Me.ButtonStop)
        Me.GroupBoxButtons.Controls.Add(Me.ButtonStart)
        Me.GroupBoxButtons.Location = New System.Drawing.Point(3, 551)
        Me.GroupBoxButtons.Name = "GroupBoxButtons"
        Me.GroupBoxButtons.Size = New System.Drawing.Size(995, 93)
        Me.GroupBoxButtons.TabIndex = 1
        Me.GroupBoxButtons.TabStop = False
        '
        'LabelMassValue
        '
        Me.LabelMassValue.AutoSize = True
        Me.LabelMassValue.Location = New System.Drawing.Point(575, 26)
        Me.LabelMassValue.Name = "LabelMassValue"
        Me.LabelMassValue.Size = New System.Drawing.Size(0, 13)
        Me.LabelMassValue.TabIndex = 15
        '
        'LabelMass
        '
        Me.LabelMass.AutoSize = True
        Me.LabelMass.Location = New System.Drawing.Point(535, 26)
        Me.LabelMass.Name = "LabelMass"
        Me.LabelMass.Size = New System.Drawing.Size(35, 13)
        Me.LabelMass.TabIndex = 14
        Me.LabelMass.Text = "Mass:"
        '
        'LabelthetaValue
        '
        Me.LabelthetaValue.AutoSize = True
        Me.LabelthetaValue.Location = New System.Drawing.Point(575, 59)
        Me.LabelthetaValue.Name = "LabelthetaValue"
        Me.LabelthetaValue.Size = New System.Drawing.Size(0, 13)
        Me.LabelthetaValue.TabIndex = 13
        '
        'Labeltheta
        '
        Me.Labeltheta.AutoSize = True
        Me.Labeltheta.Location = New System.Drawing.Point(535, 59)
        Me.Labeltheta.Name = "Labeltheta"
        Me.Labeltheta.Size = New System.Drawing.Size(34, 13)
        Me.Labeltheta.TabIndex = 12
        Me.Labeltheta.Text = "theta:"
        '
        'LabelrValue
        '
        Me.LabelrValue.AutoSize = True
        Me.LabelrValue.Location = New System.Drawing.Point(297, 59)
        Me.LabelrValue.Name = "LabelrValue"
        Me.LabelrValue.Size = New System.Drawing.Size(0, 13)
        Me.LabelrValue.TabIndex = 11
        '
        'Labelr
        '
        Me.Labelr.AutoSize = True
        Me.Labelr.Location = New System.Drawing.Point(278, 59)
        Me.Labelr.Name = "Labelr"
        Me.Labelr.Size = New System.Drawing.Size(13, 13)
        Me.Labelr.TabIndex = 10
        Me.Labelr.Text = "r:"
        '
        'LabelForceValue
        '
        Me.LabelForceValue.AutoSize = True
        Me.LabelForceValue.Location = New System.Drawing.Point(106, 59)
        Me.LabelForceValue.Name = "LabelForceValue"
        Me.LabelForceValue.Size = New System.Drawing.Size(0, 13)
        Me.LabelForceValue.TabIndex = 9
        '
        'LabelForce
        '
        Me.LabelForce.AutoSize = True
        Me.LabelForce.Location = New System.Drawing.Point(23, 59)
        Me.LabelForce.Name = "LabelForce"
        Me.LabelForce.Size = New System.Drawing.Size(74, 13)
        Me.LabelForce.TabIndex = 8
        Me.LabelForce.Text = "Contact force:"
        '
        'LabelUnits2
        '
        Me.LabelUnits2.AutoSize = True
        Me.LabelUnits2.Location = New System.Drawing.Point(494, 26)
        Me.LabelUnits2.Name = "LabelUnits2"
        Me.LabelUnits2.Size = New System.Drawing.Size(15, 13)
        Me.LabelUnits2.TabIndex = 5
        Me.LabelUnits2.Text = "m"
        '
        'LabelUnits1
        '
        Me.LabelUnits1.AutoSize = True
        Me.LabelUnits1.Location = New System.Drawing.Point(202, 26)
        Me.LabelUnits1.Name = "LabelUnits1"
        Me.LabelUnits1.Size = New System.Drawing.Size(38, 13)
        Me.LabelUnits1.TabIndex = 2
        Me.LabelUnits1.Text = "rad / s"
        '
        'LabelPosition
        '
        Me.LabelPosition.AutoSize = True
        Me.LabelPosition.Location = New System.Drawing.Point(278, 26)
        Me.LabelPosition.Name = "LabelPosition"
        Me.LabelPosition.Size = New System.Drawing.Size(85, 13)
        Me.LabelPosition.TabIndex = 3
        Me.LabelPosition.Text = "Starting position:"
        '
        'LabelAngularSpeed
        '
        Me.LabelAngularSpeed.AutoSize = True
        Me.LabelAngularSpeed.Location = New System.Drawing.Point(23, 26)
        Me.LabelAngularSpeed.Name = "LabelAngularSpeed"
        Me.LabelAngularSpeed.Size = New System.Drawing.Size(78, 13)
        Me.LabelAngularSpeed.TabIndex = 0
        Me.LabelAngularSpeed.Text = "Angular speed:"
        '
        'NumericUpDownR0
        '
        Me.NumericUpDownR0.DecimalPlaces = 5
        Me.NumericUpDownR0.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownR0.Location = New System.Drawing.Point(369, 24)
        Me.NumericUpDownR0.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDownR0.Minimum = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.NumericUpDownR0.Name = "NumericUpDownR0"
        Me.NumericUpDownR0.Size = New System.Drawing.Size(119, 20)
        Me.NumericUpDownR0.TabIndex = 4
        Me.NumericUpDownR0.Value = New Decimal(New Integer() {1, 0, 0, 327680})
        '
        'NumericUpDownK
        '
        Me.NumericUpDownK.DecimalPlaces = 5
        Me.NumericUpDownK.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownK.Location = New System.Drawing.Point(107, 24)
        Me.NumericUpDownK.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownK.Minimum = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.NumericUpDownK.Name = "NumericUpDownK"
        Me.NumericUpDownK.Size = New System.Drawing.Size(89, 20)
        Me.NumericUpDownK.TabIndex = 1
        Me.NumericUpDownK.Value = New Decimal(New Integer() {1, 0, 0, 327680})
        '
        'ButtonStop
        '
        Me.ButtonStop.Enabled = False
        Me.ButtonStop.Location = New System.Drawing.Point(885, 53)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(101, 30)
        Me.ButtonStop.TabIndex = 7
        Me.ButtonStop.Text = "Stop simulation"
        Me.ButtonStop.UseVisualStyleBackColor = True
        '
        'ButtonStart
        '
        Me.ButtonStart.Location = New System.Drawing.Point(885, 17)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(101, 30)
        Me.ButtonStart.TabIndex = 6
        Me.ButtonStart.Text = "Start simulation"
        Me.ButtonStart.UseVisualStyleBackColor = True
        '
        'FormMain
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 646)
        Me.Controls.Add(Me.GroupBoxButtons)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Simulation of a Particle on a Frictionless, Rotating Ramp (c) 2012, Sam Exam" & _
    "pleton"
        Me.GroupBoxButtons.ResumeLayout(False)
        Me.GroupBoxButtons.PerformLayout()
        CType(Me.NumericUpDownR0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineRamp As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents TimerClock As System.Windows.Forms.Timer
    Friend WithEvents Particle As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBoxButtons As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonStop As System.Windows.Forms.Button
    Friend WithEvents ButtonStart As System.Windows.Forms.Button
    Friend WithEvents LabelUnits2 As System.Windows.Forms.Label
    Friend WithEvents LabelUnits1 As System.Windows.Forms.Label
    Friend WithEvents LabelPosition As System.Windows.Forms.Label
    Friend WithEvents LabelAngularSpeed As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownR0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownK As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelthetaValue As System.Windows.Forms.Label
    Friend WithEvents Labeltheta As System.Windows.Forms.Label
    Friend WithEvents LabelrValue As System.Windows.Forms.Label
    Friend WithEvents Labelr As System.Windows.Forms.Label
    Friend WithEvents LabelForceValue As System.Windows.Forms.Label
    Friend WithEvents LabelForce As System.Windows.Forms.Label
    Friend WithEvents LabelMass As System.Windows.Forms.Label
    Friend WithEvents LabelMassValue As System.Windows.Forms.Label

End Class
