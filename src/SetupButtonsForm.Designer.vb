Partial Class SetupButtonsForm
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
    Friend WithEvents RestoreDefaultsButton As System.Windows.Forms.Button
    Friend WithEvents SummaryButton As System.Windows.Forms.Button
    Friend WithEvents EncoderDirButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents EngMetButton As System.Windows.Forms.Button
    Friend WithEvents EncoderPPRButton As System.Windows.Forms.Button
    Friend WithEvents LineSizeButton As System.Windows.Forms.Button
    Friend WithEvents StretchCorrButton As System.Windows.Forms.Button
    Friend WithEvents ShimButton As System.Windows.Forms.Button
    Friend WithEvents AlarmsButton As System.Windows.Forms.Button
    Friend WithEvents TensionCalButton As System.Windows.Forms.Button
    Friend WithEvents HelpsButton As System.Windows.Forms.Button
    Friend WithEvents EndJobButton As System.Windows.Forms.Button
    Friend WithEvents StartJobButton As System.Windows.Forms.Button
    Friend WithEvents TensionScalesButton As System.Windows.Forms.Button
    Friend WithEvents HeadTypeButton As System.Windows.Forms.Button
    Friend WithEvents TensionFactorButton As System.Windows.Forms.Button
    Friend WithEvents Pressure2Button As System.Windows.Forms.Button
    Friend WithEvents Pressure1Button As System.Windows.Forms.Button
    Friend WithEvents HeadOtherParamsButton As System.Windows.Forms.Button
    Friend WithEvents btnSetDepth As System.Windows.Forms.Button
    Friend WithEvents btnZeroDepth As System.Windows.Forms.Button
    Friend WithEvents TensionSDButton As System.Windows.Forms.Button
    Friend WithEvents PulsesOutButton As System.Windows.Forms.Button
    Friend WithEvents EncoderOutPPFButton As System.Windows.Forms.Button
    Friend WithEvents LogPlotDepthButton As System.Windows.Forms.Button
    Friend WithEvents LogPlotTimeButton As System.Windows.Forms.Button
    Friend WithEvents HydHeadParametersButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.RestoreDefaultsButton = New System.Windows.Forms.Button()
        Me.SummaryButton = New System.Windows.Forms.Button()
        Me.EncoderDirButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.EngMetButton = New System.Windows.Forms.Button()
        Me.EncoderPPRButton = New System.Windows.Forms.Button()
        Me.LineSizeButton = New System.Windows.Forms.Button()
        Me.HelpsButton = New System.Windows.Forms.Button()
        Me.StretchCorrButton = New System.Windows.Forms.Button()
        Me.ShimButton = New System.Windows.Forms.Button()
        Me.AlarmsButton = New System.Windows.Forms.Button()
        Me.TensionCalButton = New System.Windows.Forms.Button()
        Me.TensionFactorButton = New System.Windows.Forms.Button()
        Me.EndJobButton = New System.Windows.Forms.Button()
        Me.StartJobButton = New System.Windows.Forms.Button()
        Me.TensionScalesButton = New System.Windows.Forms.Button()
        Me.HeadTypeButton = New System.Windows.Forms.Button()
        Me.Pressure2Button = New System.Windows.Forms.Button()
        Me.Pressure1Button = New System.Windows.Forms.Button()
        Me.HeadOtherParamsButton = New System.Windows.Forms.Button()
        Me.HydHeadParametersButton = New System.Windows.Forms.Button()
        Me.btnSetDepth = New System.Windows.Forms.Button()
        Me.btnZeroDepth = New System.Windows.Forms.Button()
        Me.TensionSDButton = New System.Windows.Forms.Button()
        Me.PulsesOutButton = New System.Windows.Forms.Button()
        Me.EncoderOutPPFButton = New System.Windows.Forms.Button()
        Me.LogPlotDepthButton = New System.Windows.Forms.Button()
        Me.LogPlotTimeButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RestoreDefaultsButton
        '
        Me.RestoreDefaultsButton.BackColor = System.Drawing.SystemColors.Control
        Me.RestoreDefaultsButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RestoreDefaultsButton.Location = New System.Drawing.Point(123, 296)
        Me.RestoreDefaultsButton.Name = "RestoreDefaultsButton"
        Me.RestoreDefaultsButton.Size = New System.Drawing.Size(115, 60)
        Me.RestoreDefaultsButton.TabIndex = 28
        Me.RestoreDefaultsButton.Text = "Restore Defaults"
        Me.RestoreDefaultsButton.UseVisualStyleBackColor = False
        '
        'SummaryButton
        '
        Me.SummaryButton.BackColor = System.Drawing.SystemColors.Control
        Me.SummaryButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SummaryButton.Location = New System.Drawing.Point(244, 296)
        Me.SummaryButton.Name = "SummaryButton"
        Me.SummaryButton.Size = New System.Drawing.Size(115, 60)
        Me.SummaryButton.TabIndex = 25
        Me.SummaryButton.Text = "Summary"
        Me.SummaryButton.UseVisualStyleBackColor = False
        '
        'EncoderDirButton
        '
        Me.EncoderDirButton.BackColor = System.Drawing.SystemColors.Control
        Me.EncoderDirButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncoderDirButton.Location = New System.Drawing.Point(123, 80)
        Me.EncoderDirButton.Name = "EncoderDirButton"
        Me.EncoderDirButton.Size = New System.Drawing.Size(115, 60)
        Me.EncoderDirButton.TabIndex = 21
        Me.EncoderDirButton.Text = "Encoder Direction"
        Me.EncoderDirButton.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.DarkOrange
        Me.ExitButton.Location = New System.Drawing.Point(486, 369)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(115, 60)
        Me.ExitButton.TabIndex = 24
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'EngMetButton
        '
        Me.EngMetButton.BackColor = System.Drawing.SystemColors.Control
        Me.EngMetButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EngMetButton.Location = New System.Drawing.Point(2, 296)
        Me.EngMetButton.Name = "EngMetButton"
        Me.EngMetButton.Size = New System.Drawing.Size(115, 60)
        Me.EngMetButton.TabIndex = 23
        Me.EngMetButton.Text = "Eng/Met Units"
        Me.EngMetButton.UseVisualStyleBackColor = False
        '
        'EncoderPPRButton
        '
        Me.EncoderPPRButton.BackColor = System.Drawing.SystemColors.Control
        Me.EncoderPPRButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncoderPPRButton.Location = New System.Drawing.Point(2, 80)
        Me.EncoderPPRButton.Name = "EncoderPPRButton"
        Me.EncoderPPRButton.Size = New System.Drawing.Size(115, 60)
        Me.EncoderPPRButton.TabIndex = 20
        Me.EncoderPPRButton.Text = "Encoder In PPR"
        Me.EncoderPPRButton.UseVisualStyleBackColor = False
        '
        'LineSizeButton
        '
        Me.LineSizeButton.BackColor = System.Drawing.SystemColors.Control
        Me.LineSizeButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineSizeButton.Location = New System.Drawing.Point(2, 8)
        Me.LineSizeButton.Name = "LineSizeButton"
        Me.LineSizeButton.Size = New System.Drawing.Size(115, 60)
        Me.LineSizeButton.TabIndex = 16
        Me.LineSizeButton.Text = "Line Size"
        Me.LineSizeButton.UseVisualStyleBackColor = False
        '
        'HelpsButton
        '
        Me.HelpsButton.BackColor = System.Drawing.SystemColors.Control
        Me.HelpsButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpsButton.Location = New System.Drawing.Point(365, 296)
        Me.HelpsButton.Name = "HelpsButton"
        Me.HelpsButton.Size = New System.Drawing.Size(115, 60)
        Me.HelpsButton.TabIndex = 32
        Me.HelpsButton.Text = "HELP"
        Me.HelpsButton.UseVisualStyleBackColor = False
        '
        'StretchCorrButton
        '
        Me.StretchCorrButton.BackColor = System.Drawing.SystemColors.Control
        Me.StretchCorrButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StretchCorrButton.Location = New System.Drawing.Point(123, 152)
        Me.StretchCorrButton.Name = "StretchCorrButton"
        Me.StretchCorrButton.Size = New System.Drawing.Size(115, 60)
        Me.StretchCorrButton.TabIndex = 33
        Me.StretchCorrButton.Text = "Stretch Correction"
        Me.StretchCorrButton.UseVisualStyleBackColor = False
        '
        'ShimButton
        '
        Me.ShimButton.BackColor = System.Drawing.SystemColors.Control
        Me.ShimButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShimButton.Location = New System.Drawing.Point(365, 8)
        Me.ShimButton.Name = "ShimButton"
        Me.ShimButton.Size = New System.Drawing.Size(115, 60)
        Me.ShimButton.TabIndex = 34
        Me.ShimButton.Text = "Depth Adjust"
        Me.ShimButton.UseVisualStyleBackColor = False
        '
        'AlarmsButton
        '
        Me.AlarmsButton.BackColor = System.Drawing.SystemColors.Control
        Me.AlarmsButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmsButton.Location = New System.Drawing.Point(365, 80)
        Me.AlarmsButton.Name = "AlarmsButton"
        Me.AlarmsButton.Size = New System.Drawing.Size(115, 60)
        Me.AlarmsButton.TabIndex = 35
        Me.AlarmsButton.Text = "Alarms"
        Me.AlarmsButton.UseVisualStyleBackColor = False
        '
        'TensionCalButton
        '
        Me.TensionCalButton.BackColor = System.Drawing.SystemColors.Control
        Me.TensionCalButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionCalButton.Location = New System.Drawing.Point(365, 152)
        Me.TensionCalButton.Name = "TensionCalButton"
        Me.TensionCalButton.Size = New System.Drawing.Size(115, 60)
        Me.TensionCalButton.TabIndex = 36
        Me.TensionCalButton.Text = "Tension Cal"
        Me.TensionCalButton.UseVisualStyleBackColor = False
        '
        'TensionFactorButton
        '
        Me.TensionFactorButton.BackColor = System.Drawing.SystemColors.Control
        Me.TensionFactorButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionFactorButton.Location = New System.Drawing.Point(244, 152)
        Me.TensionFactorButton.Name = "TensionFactorButton"
        Me.TensionFactorButton.Size = New System.Drawing.Size(115, 60)
        Me.TensionFactorButton.TabIndex = 37
        Me.TensionFactorButton.Text = "Tension Factor"
        Me.TensionFactorButton.UseVisualStyleBackColor = False
        '
        'EndJobButton
        '
        Me.EndJobButton.BackColor = System.Drawing.SystemColors.Control
        Me.EndJobButton.Enabled = False
        Me.EndJobButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndJobButton.Location = New System.Drawing.Point(2, 224)
        Me.EndJobButton.Name = "EndJobButton"
        Me.EndJobButton.Size = New System.Drawing.Size(115, 60)
        Me.EndJobButton.TabIndex = 38
        Me.EndJobButton.Text = "End Job"
        Me.EndJobButton.UseVisualStyleBackColor = False
        '
        'StartJobButton
        '
        Me.StartJobButton.BackColor = System.Drawing.SystemColors.Control
        Me.StartJobButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartJobButton.Location = New System.Drawing.Point(2, 152)
        Me.StartJobButton.Name = "StartJobButton"
        Me.StartJobButton.Size = New System.Drawing.Size(115, 60)
        Me.StartJobButton.TabIndex = 39
        Me.StartJobButton.Text = "Start Job"
        Me.StartJobButton.UseVisualStyleBackColor = False
        '
        'TensionScalesButton
        '
        Me.TensionScalesButton.BackColor = System.Drawing.SystemColors.Control
        Me.TensionScalesButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionScalesButton.Location = New System.Drawing.Point(365, 224)
        Me.TensionScalesButton.Name = "TensionScalesButton"
        Me.TensionScalesButton.Size = New System.Drawing.Size(115, 60)
        Me.TensionScalesButton.TabIndex = 40
        Me.TensionScalesButton.Text = "Tension Scales"
        Me.TensionScalesButton.UseVisualStyleBackColor = False
        '
        'HeadTypeButton
        '
        Me.HeadTypeButton.BackColor = System.Drawing.SystemColors.Control
        Me.HeadTypeButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeadTypeButton.Location = New System.Drawing.Point(123, 7)
        Me.HeadTypeButton.Name = "HeadTypeButton"
        Me.HeadTypeButton.Size = New System.Drawing.Size(115, 60)
        Me.HeadTypeButton.TabIndex = 41
        Me.HeadTypeButton.Text = "Head Type"
        Me.HeadTypeButton.UseVisualStyleBackColor = False
        '
        'Pressure2Button
        '
        Me.Pressure2Button.BackColor = System.Drawing.SystemColors.Control
        Me.Pressure2Button.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure2Button.Location = New System.Drawing.Point(244, 224)
        Me.Pressure2Button.Name = "Pressure2Button"
        Me.Pressure2Button.Size = New System.Drawing.Size(115, 60)
        Me.Pressure2Button.TabIndex = 42
        Me.Pressure2Button.Text = "Pressure 2"
        Me.Pressure2Button.UseVisualStyleBackColor = False
        '
        'Pressure1Button
        '
        Me.Pressure1Button.BackColor = System.Drawing.SystemColors.Control
        Me.Pressure1Button.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure1Button.Location = New System.Drawing.Point(123, 224)
        Me.Pressure1Button.Name = "Pressure1Button"
        Me.Pressure1Button.Size = New System.Drawing.Size(115, 60)
        Me.Pressure1Button.TabIndex = 43
        Me.Pressure1Button.Text = "Pressure 1"
        Me.Pressure1Button.UseVisualStyleBackColor = False
        '
        'HeadOtherParamsButton
        '
        Me.HeadOtherParamsButton.BackColor = System.Drawing.SystemColors.Control
        Me.HeadOtherParamsButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeadOtherParamsButton.Location = New System.Drawing.Point(244, 7)
        Me.HeadOtherParamsButton.Name = "HeadOtherParamsButton"
        Me.HeadOtherParamsButton.Size = New System.Drawing.Size(115, 60)
        Me.HeadOtherParamsButton.TabIndex = 44
        Me.HeadOtherParamsButton.Text = "Head Other Parameters"
        Me.HeadOtherParamsButton.UseVisualStyleBackColor = False
        '
        'HydHeadParametersButton
        '
        Me.HydHeadParametersButton.BackColor = System.Drawing.SystemColors.Control
        Me.HydHeadParametersButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HydHeadParametersButton.Location = New System.Drawing.Point(244, 80)
        Me.HydHeadParametersButton.Name = "HydHeadParametersButton"
        Me.HydHeadParametersButton.Size = New System.Drawing.Size(115, 60)
        Me.HydHeadParametersButton.TabIndex = 45
        Me.HydHeadParametersButton.Text = "HYD_SL Head Parameters"
        Me.HydHeadParametersButton.UseVisualStyleBackColor = False
        '
        'btnSetDepth
        '
        Me.btnSetDepth.BackColor = System.Drawing.SystemColors.Control
        Me.btnSetDepth.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetDepth.Location = New System.Drawing.Point(486, 8)
        Me.btnSetDepth.Name = "btnSetDepth"
        Me.btnSetDepth.Size = New System.Drawing.Size(115, 60)
        Me.btnSetDepth.TabIndex = 60
        Me.btnSetDepth.Text = "SET DEPTH"
        Me.btnSetDepth.UseVisualStyleBackColor = False
        '
        'btnZeroDepth
        '
        Me.btnZeroDepth.BackColor = System.Drawing.SystemColors.Control
        Me.btnZeroDepth.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZeroDepth.Location = New System.Drawing.Point(486, 80)
        Me.btnZeroDepth.Name = "btnZeroDepth"
        Me.btnZeroDepth.Size = New System.Drawing.Size(115, 60)
        Me.btnZeroDepth.TabIndex = 61
        Me.btnZeroDepth.Text = "ZERO DEPTH"
        Me.btnZeroDepth.UseVisualStyleBackColor = False
        '
        'TensionSDButton
        '
        Me.TensionSDButton.BackColor = System.Drawing.SystemColors.Control
        Me.TensionSDButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionSDButton.Location = New System.Drawing.Point(486, 152)
        Me.TensionSDButton.Name = "TensionSDButton"
        Me.TensionSDButton.Size = New System.Drawing.Size(115, 60)
        Me.TensionSDButton.TabIndex = 48
        Me.TensionSDButton.Text = "TENSION S/D"
        Me.TensionSDButton.UseVisualStyleBackColor = False
        '
        'PulsesOutButton
        '
        Me.PulsesOutButton.BackColor = System.Drawing.SystemColors.Control
        Me.PulsesOutButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsesOutButton.Location = New System.Drawing.Point(486, 224)
        Me.PulsesOutButton.Name = "PulsesOutButton"
        Me.PulsesOutButton.Size = New System.Drawing.Size(115, 60)
        Me.PulsesOutButton.TabIndex = 62
        Me.PulsesOutButton.Text = "Pulses Out"
        Me.PulsesOutButton.UseVisualStyleBackColor = False
        '
        'EncoderOutPPFButton
        '
        Me.EncoderOutPPFButton.BackColor = System.Drawing.SystemColors.Control
        Me.EncoderOutPPFButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncoderOutPPFButton.Location = New System.Drawing.Point(486, 296)
        Me.EncoderOutPPFButton.Name = "EncoderOutPPFButton"
        Me.EncoderOutPPFButton.Size = New System.Drawing.Size(115, 60)
        Me.EncoderOutPPFButton.TabIndex = 63
        Me.EncoderOutPPFButton.Text = "Encoder Out PPF"
        Me.EncoderOutPPFButton.UseVisualStyleBackColor = False
        '
        'LogPlotDepthButton
        '
        Me.LogPlotDepthButton.BackColor = System.Drawing.SystemColors.Control
        Me.LogPlotDepthButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogPlotDepthButton.Location = New System.Drawing.Point(123, 369)
        Me.LogPlotDepthButton.Name = "LogPlotDepthButton"
        Me.LogPlotDepthButton.Size = New System.Drawing.Size(115, 60)
        Me.LogPlotDepthButton.TabIndex = 66
        Me.LogPlotDepthButton.Text = "Start Depth LogPlot"
        Me.LogPlotDepthButton.UseVisualStyleBackColor = False
        '
        'LogPlotTimeButton
        '
        Me.LogPlotTimeButton.BackColor = System.Drawing.SystemColors.Control
        Me.LogPlotTimeButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogPlotTimeButton.Location = New System.Drawing.Point(2, 369)
        Me.LogPlotTimeButton.Name = "LogPlotTimeButton"
        Me.LogPlotTimeButton.Size = New System.Drawing.Size(115, 60)
        Me.LogPlotTimeButton.TabIndex = 67
        Me.LogPlotTimeButton.Text = "Start Time LogPlot"
        Me.LogPlotTimeButton.UseVisualStyleBackColor = False
        '
        'SetupButtonsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(604, 439)
        Me.ControlBox = False
        Me.Controls.Add(Me.LogPlotTimeButton)
        Me.Controls.Add(Me.LogPlotDepthButton)
        Me.Controls.Add(Me.EncoderOutPPFButton)
        Me.Controls.Add(Me.PulsesOutButton)
        Me.Controls.Add(Me.TensionSDButton)
        Me.Controls.Add(Me.btnZeroDepth)
        Me.Controls.Add(Me.btnSetDepth)
        Me.Controls.Add(Me.HydHeadParametersButton)
        Me.Controls.Add(Me.HeadOtherParamsButton)
        Me.Controls.Add(Me.Pressure1Button)
        Me.Controls.Add(Me.Pressure2Button)
        Me.Controls.Add(Me.HeadTypeButton)
        Me.Controls.Add(Me.TensionScalesButton)
        Me.Controls.Add(Me.StartJobButton)
        Me.Controls.Add(Me.EndJobButton)
        Me.Controls.Add(Me.TensionFactorButton)
        Me.Controls.Add(Me.TensionCalButton)
        Me.Controls.Add(Me.AlarmsButton)
        Me.Controls.Add(Me.ShimButton)
        Me.Controls.Add(Me.StretchCorrButton)
        Me.Controls.Add(Me.HelpsButton)
        Me.Controls.Add(Me.RestoreDefaultsButton)
        Me.Controls.Add(Me.SummaryButton)
        Me.Controls.Add(Me.EncoderDirButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.EngMetButton)
        Me.Controls.Add(Me.EncoderPPRButton)
        Me.Controls.Add(Me.LineSizeButton)
        Me.Name = "SetupButtonsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Setup Menu"
        Me.ResumeLayout(False)

    End Sub

End Class
