Partial Class MenuForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents GaugeControl1 As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents CircularGauge1 As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
    Private WithEvents ArcScaleBackgroundLayerComponent1 _
        As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent
    Private WithEvents ArcScaleComponent1 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Private WithEvents ArcScaleEffectLayerComponent1 _
        As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleEffectLayerComponent
    Private WithEvents LabelComponent1 As DevExpress.XtraGauges.Win.Base.LabelComponent
    Private WithEvents ArcScaleNeedleComponent1 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent
    Private WithEvents ArcScaleNeedleComponent2 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent
    Private WithEvents ArcScaleComponent2 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Private WithEvents ArcScaleNeedleComponent3 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent
    Private WithEvents ArcScaleSpindleCapComponent1 _
        As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent
    Friend WithEvents ZeroButton As System.Windows.Forms.Button
    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents lblTimeOfDay As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents DepthLabel As System.Windows.Forms.Label
    Friend WithEvents LineSpeedLabel As System.Windows.Forms.Label
    Friend WithEvents TensionLabel As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DepAlarmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DepthBox As System.Windows.Forms.TextBox
    Friend WithEvents LineSpeedBox As System.Windows.Forms.TextBox
    Friend WithEvents TensionBox As System.Windows.Forms.TextBox
    Friend WithEvents MaxDepthAlarmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TenAlarmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TensionSDLabel As System.Windows.Forms.Label
    Friend WithEvents DiffTensionSDLabel As System.Windows.Forms.Label
    Friend WithEvents SurfaceAlarmLabel As System.Windows.Forms.Label
    Friend WithEvents MaxDepthAlarmLabel As System.Windows.Forms.Label
    Friend WithEvents MaxSDEnabledLabel As System.Windows.Forms.Label
    Friend WithEvents DisMaxDepthSDButton As System.Windows.Forms.Button
    Friend WithEvents StopWatchButton As System.Windows.Forms.Button
    Friend WithEvents StopWatchLabel As System.Windows.Forms.Label
    Friend WithEvents StopWatchGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnZeroTension As System.Windows.Forms.Button
    Friend WithEvents btnMenu As System.Windows.Forms.Button
    Friend WithEvents ReleaseButton As System.Windows.Forms.Button
    Friend WithEvents Pressure1Label As System.Windows.Forms.Label
    Friend WithEvents Pressure2Label As System.Windows.Forms.Label
    Friend WithEvents Pressure1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Pressure2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GarlanoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Pressure1NameLabel As System.Windows.Forms.Label
    Friend WithEvents Pressure2NameLabel As System.Windows.Forms.Label

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuForm))
        Me.StopWatchGroupBox = New System.Windows.Forms.GroupBox
        Me.StopWatchButton = New System.Windows.Forms.Button
        Me.StopWatchLabel = New System.Windows.Forms.Label
        Me.MaxSDEnabledLabel = New System.Windows.Forms.Label
        Me.MaxDepthAlarmLabel = New System.Windows.Forms.Label
        Me.SurfaceAlarmLabel = New System.Windows.Forms.Label
        Me.DiffTensionSDLabel = New System.Windows.Forms.Label
        Me.TensionSDLabel = New System.Windows.Forms.Label
        Me.TenAlarmTextBox = New System.Windows.Forms.TextBox
        Me.SDTextBox = New System.Windows.Forms.TextBox
        Me.DisMaxDepthSDButton = New System.Windows.Forms.Button
        Me.MaxDepthAlarmTextBox = New System.Windows.Forms.TextBox
        Me.DepAlarmTextBox = New System.Windows.Forms.TextBox
        Me.DepthBox = New System.Windows.Forms.TextBox
        Me.DepthLabel = New System.Windows.Forms.Label
        Me.LineSpeedBox = New System.Windows.Forms.TextBox
        Me.lblTimeOfDay = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.LineSpeedLabel = New System.Windows.Forms.Label
        Me.lblFileName = New System.Windows.Forms.Label
        Me.TensionBox = New System.Windows.Forms.TextBox
        Me.TensionLabel = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnZeroTension = New System.Windows.Forms.Button
        Me.btnMenu = New System.Windows.Forms.Button
        Me.ReleaseButton = New System.Windows.Forms.Button
        Me.Pressure1Label = New System.Windows.Forms.Label
        Me.Pressure2Label = New System.Windows.Forms.Label
        Me.Pressure1TextBox = New System.Windows.Forms.TextBox
        Me.Pressure2TextBox = New System.Windows.Forms.TextBox
        Me.GarlanoPictureBox = New System.Windows.Forms.PictureBox
        Me.Pressure1NameLabel = New System.Windows.Forms.Label
        Me.Pressure2NameLabel = New System.Windows.Forms.Label
        Me.GaugeControl1 = New DevExpress.XtraGauges.Win.GaugeControl
        Me.ZeroButton = New System.Windows.Forms.Button
        Me.CircularGauge1 = New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
        Me.ArcScaleBackgroundLayerComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent
        Me.ArcScaleComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
        Me.ArcScaleEffectLayerComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleEffectLayerComponent
        Me.LabelComponent1 = New DevExpress.XtraGauges.Win.Base.LabelComponent
        Me.ArcScaleNeedleComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent
        Me.ArcScaleNeedleComponent2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent
        Me.ArcScaleComponent2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
        Me.ArcScaleNeedleComponent3 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent
        Me.ArcScaleSpindleCapComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent
        Me.StopWatchGroupBox.SuspendLayout()
        CType(Me.GarlanoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GaugeControl1.SuspendLayout()
        CType(Me.CircularGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleEffectLayerComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleNeedleComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleNeedleComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleNeedleComponent3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleSpindleCapComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'StopWatchGroupBox
        Me.StopWatchGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StopWatchGroupBox.Controls.Add(Me.StopWatchButton)
        Me.StopWatchGroupBox.Controls.Add(Me.StopWatchLabel)
        Me.StopWatchGroupBox.Location = New System.Drawing.Point(543, 189)
        Me.StopWatchGroupBox.Name = "StopWatchGroupBox"
        Me.StopWatchGroupBox.Size = New System.Drawing.Size(89, 73)
        Me.StopWatchGroupBox.TabIndex = 67
        Me.StopWatchGroupBox.TabStop = False
        'StopWatchButton
        Me.StopWatchButton.BackColor = System.Drawing.SystemColors.Control
        Me.StopWatchButton.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopWatchButton.Location = New System.Drawing.Point(18, 8)
        Me.StopWatchButton.Name = "StopWatchButton"
        Me.StopWatchButton.Size = New System.Drawing.Size(56, 44)
        Me.StopWatchButton.TabIndex = 65
        Me.StopWatchButton.Text = "Start Timer"
        Me.StopWatchButton.UseVisualStyleBackColor = False
        'StopWatchLabel
        Me.StopWatchLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StopWatchLabel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopWatchLabel.Location = New System.Drawing.Point(15, 46)
        Me.StopWatchLabel.Name = "StopWatchLabel"
        Me.StopWatchLabel.Size = New System.Drawing.Size(62, 24)
        Me.StopWatchLabel.TabIndex = 66
        Me.StopWatchLabel.Text = "00:00:00"
        Me.StopWatchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'MaxSDEnabledLabel
        Me.MaxSDEnabledLabel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxSDEnabledLabel.ForeColor = System.Drawing.Color.Red
        Me.MaxSDEnabledLabel.Location = New System.Drawing.Point(0, 272)
        Me.MaxSDEnabledLabel.Name = "MaxSDEnabledLabel"
        Me.MaxSDEnabledLabel.Size = New System.Drawing.Size(96, 32)
        Me.MaxSDEnabledLabel.TabIndex = 38
        Me.MaxSDEnabledLabel.Text = "Max Depth S/D Disabled"
        Me.MaxSDEnabledLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'MaxDepthAlarmLabel
        Me.MaxDepthAlarmLabel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxDepthAlarmLabel.ForeColor = System.Drawing.Color.Blue
        Me.MaxDepthAlarmLabel.Location = New System.Drawing.Point(0, 236)
        Me.MaxDepthAlarmLabel.Name = "MaxDepthAlarmLabel"
        Me.MaxDepthAlarmLabel.Size = New System.Drawing.Size(89, 32)
        Me.MaxDepthAlarmLabel.TabIndex = 36
        Me.MaxDepthAlarmLabel.Text = "Max Depth Alarm: 30000"
        Me.MaxDepthAlarmLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'SurfaceAlarmLabel
        Me.SurfaceAlarmLabel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SurfaceAlarmLabel.ForeColor = System.Drawing.Color.Blue
        Me.SurfaceAlarmLabel.Location = New System.Drawing.Point(0, 181)
        Me.SurfaceAlarmLabel.Name = "SurfaceAlarmLabel"
        Me.SurfaceAlarmLabel.Size = New System.Drawing.Size(89, 34)
        Me.SurfaceAlarmLabel.TabIndex = 35
        Me.SurfaceAlarmLabel.Text = "Surface Alarm: 100"
        Me.SurfaceAlarmLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'DiffTensionSDLabel
        Me.DiffTensionSDLabel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiffTensionSDLabel.ForeColor = System.Drawing.Color.Blue
        Me.DiffTensionSDLabel.Location = New System.Drawing.Point(0, 122)
        Me.DiffTensionSDLabel.Name = "DiffTensionSDLabel"
        Me.DiffTensionSDLabel.Size = New System.Drawing.Size(93, 39)
        Me.DiffTensionSDLabel.TabIndex = 34
        Me.DiffTensionSDLabel.Text = "Diff Tension Shutdown Alarm: 750"
        Me.DiffTensionSDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TensionSDLabel
        Me.TensionSDLabel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionSDLabel.ForeColor = System.Drawing.Color.Blue
        Me.TensionSDLabel.Location = New System.Drawing.Point(-2, 67)
        Me.TensionSDLabel.Name = "TensionSDLabel"
        Me.TensionSDLabel.Size = New System.Drawing.Size(100, 36)
        Me.TensionSDLabel.TabIndex = 33
        Me.TensionSDLabel.Text = "Tension Shutdown Alarm: 2000"
        Me.TensionSDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TenAlarmTextBox
        Me.TenAlarmTextBox.BackColor = System.Drawing.Color.White
        Me.TenAlarmTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenAlarmTextBox.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenAlarmTextBox.ForeColor = System.Drawing.Color.Red
        Me.TenAlarmTextBox.Location = New System.Drawing.Point(0, 103)
        Me.TenAlarmTextBox.Multiline = True
        Me.TenAlarmTextBox.Name = "TenAlarmTextBox"
        Me.TenAlarmTextBox.Size = New System.Drawing.Size(89, 18)
        Me.TenAlarmTextBox.TabIndex = 28
        Me.TenAlarmTextBox.Text = "Tension Alarm !"
        Me.TenAlarmTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'SDTextBox
        Me.SDTextBox.BackColor = System.Drawing.Color.White
        Me.SDTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SDTextBox.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SDTextBox.ForeColor = System.Drawing.Color.Red
        Me.SDTextBox.Location = New System.Drawing.Point(542, 315)
        Me.SDTextBox.Name = "SDTextBox"
        Me.SDTextBox.Size = New System.Drawing.Size(90, 11)
        Me.SDTextBox.TabIndex = 26
        Me.SDTextBox.Text = "Shutdown Activate"
        Me.SDTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'DisMaxDepthSDButton
        Me.DisMaxDepthSDButton.BackColor = System.Drawing.SystemColors.Control
        Me.DisMaxDepthSDButton.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisMaxDepthSDButton.ForeColor = System.Drawing.Color.Red
        Me.DisMaxDepthSDButton.Location = New System.Drawing.Point(544, 267)
        Me.DisMaxDepthSDButton.Name = "DisMaxDepthSDButton"
        Me.DisMaxDepthSDButton.Size = New System.Drawing.Size(89, 45)
        Me.DisMaxDepthSDButton.TabIndex = 25
        Me.DisMaxDepthSDButton.Text = "Disable Max Depth S/D"
        Me.DisMaxDepthSDButton.UseVisualStyleBackColor = False
        Me.DisMaxDepthSDButton.Visible = False
        'MaxDepthAlarmTextBox
        Me.MaxDepthAlarmTextBox.BackColor = System.Drawing.Color.White
        Me.MaxDepthAlarmTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MaxDepthAlarmTextBox.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxDepthAlarmTextBox.ForeColor = System.Drawing.Color.Red
        Me.MaxDepthAlarmTextBox.Location = New System.Drawing.Point(-2, 217)
        Me.MaxDepthAlarmTextBox.Multiline = True
        Me.MaxDepthAlarmTextBox.Name = "MaxDepthAlarmTextBox"
        Me.MaxDepthAlarmTextBox.Size = New System.Drawing.Size(98, 21)
        Me.MaxDepthAlarmTextBox.TabIndex = 24
        Me.MaxDepthAlarmTextBox.Text = "Max Depth Alarm !"
        Me.MaxDepthAlarmTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'DepAlarmTextBox
        Me.DepAlarmTextBox.BackColor = System.Drawing.Color.White
        Me.DepAlarmTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DepAlarmTextBox.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepAlarmTextBox.ForeColor = System.Drawing.Color.Red
        Me.DepAlarmTextBox.Location = New System.Drawing.Point(0, 165)
        Me.DepAlarmTextBox.Multiline = True
        Me.DepAlarmTextBox.Name = "DepAlarmTextBox"
        Me.DepAlarmTextBox.Size = New System.Drawing.Size(93, 19)
        Me.DepAlarmTextBox.TabIndex = 23
        Me.DepAlarmTextBox.Text = "Depth Alarm !"
        Me.DepAlarmTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'DepthBox
        Me.DepthBox.Font = New System.Drawing.Font("Arial Black", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepthBox.ForeColor = System.Drawing.Color.Red
        Me.DepthBox.Location = New System.Drawing.Point(494, 21)
        Me.DepthBox.Name = "DepthBox"
        Me.DepthBox.Size = New System.Drawing.Size(138, 48)
        Me.DepthBox.TabIndex = 15
        Me.DepthBox.TabStop = False
        Me.DepthBox.Text = "99999.9"
        Me.DepthBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'DepthLabel
        Me.DepthLabel.BackColor = System.Drawing.Color.White
        Me.DepthLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepthLabel.Location = New System.Drawing.Point(493, -4)
        Me.DepthLabel.Name = "DepthLabel"
        Me.DepthLabel.Size = New System.Drawing.Size(138, 25)
        Me.DepthLabel.TabIndex = 10
        Me.DepthLabel.Text = "DEPTH(Ft)"
        Me.DepthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LineSpeedBox
        Me.LineSpeedBox.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineSpeedBox.ForeColor = System.Drawing.Color.Red
        Me.LineSpeedBox.Location = New System.Drawing.Point(526, 88)
        Me.LineSpeedBox.Name = "LineSpeedBox"
        Me.LineSpeedBox.Size = New System.Drawing.Size(106, 41)
        Me.LineSpeedBox.TabIndex = 18
        Me.LineSpeedBox.Text = "99999"
        Me.LineSpeedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lblTimeOfDay
        Me.lblTimeOfDay.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeOfDay.ForeColor = System.Drawing.Color.Blue
        Me.lblTimeOfDay.Location = New System.Drawing.Point(543, 141)
        Me.lblTimeOfDay.Name = "lblTimeOfDay"
        Me.lblTimeOfDay.Size = New System.Drawing.Size(90, 20)
        Me.lblTimeOfDay.TabIndex = 14
        Me.lblTimeOfDay.Text = "TIME OF DAY"
        Me.lblTimeOfDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblDate
        Me.lblDate.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Blue
        Me.lblDate.Location = New System.Drawing.Point(543, 126)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(89, 18)
        Me.lblDate.TabIndex = 13
        Me.lblDate.Text = "MM/DD/YYYY"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LineSpeedLabel
        Me.LineSpeedLabel.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineSpeedLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LineSpeedLabel.Location = New System.Drawing.Point(526, 70)
        Me.LineSpeedLabel.Name = "LineSpeedLabel"
        Me.LineSpeedLabel.Size = New System.Drawing.Size(108, 18)
        Me.LineSpeedLabel.TabIndex = 12
        Me.LineSpeedLabel.Text = "SPEED(fpm)"
        Me.LineSpeedLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblFileName
        Me.lblFileName.BackColor = System.Drawing.Color.White
        Me.lblFileName.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.Color.Red
        Me.lblFileName.Location = New System.Drawing.Point(543, 159)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(91, 28)
        Me.lblFileName.TabIndex = 6
        Me.lblFileName.Text = "No File - Must Start Job !"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TensionBox
        Me.TensionBox.Font = New System.Drawing.Font("Arial Black", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionBox.ForeColor = System.Drawing.Color.Red
        Me.TensionBox.Location = New System.Drawing.Point(3, 18)
        Me.TensionBox.Name = "TensionBox"
        Me.TensionBox.Size = New System.Drawing.Size(119, 46)
        Me.TensionBox.TabIndex = 5
        Me.TensionBox.Text = "99999"
        Me.TensionBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TensionLabel
        Me.TensionLabel.BackColor = System.Drawing.Color.White
        Me.TensionLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionLabel.Location = New System.Drawing.Point(-13, -4)
        Me.TensionLabel.Name = "TensionLabel"
        Me.TensionLabel.Size = New System.Drawing.Size(155, 25)
        Me.TensionLabel.TabIndex = 4
        Me.TensionLabel.Text = "TENSION(Lbs)"
        Me.TensionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'btnExit
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Red
        Me.btnExit.Location = New System.Drawing.Point(6, 407)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(90, 48)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "EXIT"
        Me.btnExit.UseVisualStyleBackColor = False
        'btnZeroTension
        Me.btnZeroTension.BackColor = System.Drawing.SystemColors.Control
        Me.btnZeroTension.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZeroTension.Location = New System.Drawing.Point(470, 452)
        Me.btnZeroTension.Name = "btnZeroTension"
        Me.btnZeroTension.Size = New System.Drawing.Size(56, 40)
        Me.btnZeroTension.TabIndex = 2
        Me.btnZeroTension.Text = "ZERO"
        Me.btnZeroTension.UseVisualStyleBackColor = False
        'btnMenu
        Me.btnMenu.BackColor = System.Drawing.SystemColors.Control
        Me.btnMenu.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu.ForeColor = System.Drawing.Color.Green
        Me.btnMenu.Location = New System.Drawing.Point(357, 407)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(90, 48)
        Me.btnMenu.TabIndex = 0
        Me.btnMenu.Text = "MENU"
        Me.btnMenu.UseVisualStyleBackColor = False
        'ReleaseButton
        Me.ReleaseButton.BackColor = System.Drawing.SystemColors.Control
        Me.ReleaseButton.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReleaseButton.ForeColor = System.Drawing.Color.Red
        Me.ReleaseButton.Location = New System.Drawing.Point(542, 330)
        Me.ReleaseButton.Name = "ReleaseButton"
        Me.ReleaseButton.Size = New System.Drawing.Size(92, 36)
        Me.ReleaseButton.TabIndex = 88
        Me.ReleaseButton.Text = "Test S/D Release"
        Me.ReleaseButton.UseVisualStyleBackColor = False
        Me.ReleaseButton.Visible = False
        'Pressure1Label
        Me.Pressure1Label.BackColor = System.Drawing.Color.White
        Me.Pressure1Label.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure1Label.Location = New System.Drawing.Point(2, 364)
        Me.Pressure1Label.Name = "Pressure1Label"
        Me.Pressure1Label.Size = New System.Drawing.Size(93, 38)
        Me.Pressure1Label.TabIndex = 89
        Me.Pressure1Label.Text = "PRESSURE 1 (PSI)"
        Me.Pressure1Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Pressure2Label
        Me.Pressure2Label.BackColor = System.Drawing.Color.White
        Me.Pressure2Label.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure2Label.Location = New System.Drawing.Point(543, 369)
        Me.Pressure2Label.Name = "Pressure2Label"
        Me.Pressure2Label.Size = New System.Drawing.Size(90, 34)
        Me.Pressure2Label.TabIndex = 90
        Me.Pressure2Label.Text = "PRESSURE 2 (PSI)"
        Me.Pressure2Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Pressure1TextBox
        Me.Pressure1TextBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure1TextBox.ForeColor = System.Drawing.Color.Red
        Me.Pressure1TextBox.Location = New System.Drawing.Point(1, 403)
        Me.Pressure1TextBox.Name = "Pressure1TextBox"
        Me.Pressure1TextBox.Size = New System.Drawing.Size(90, 30)
        Me.Pressure1TextBox.TabIndex = 91
        Me.Pressure1TextBox.Text = "0"
        Me.Pressure1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Pressure2TextBox
        Me.Pressure2TextBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure2TextBox.ForeColor = System.Drawing.Color.Red
        Me.Pressure2TextBox.Location = New System.Drawing.Point(543, 403)
        Me.Pressure2TextBox.Name = "Pressure2TextBox"
        Me.Pressure2TextBox.Size = New System.Drawing.Size(90, 30)
        Me.Pressure2TextBox.TabIndex = 92
        Me.Pressure2TextBox.Text = "0"
        Me.Pressure2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'GarlanoPictureBox
        Me.GarlanoPictureBox.Image = CType(resources.GetObject("GarlanoPictureBox.Image"), System.Drawing.Image)
        Me.GarlanoPictureBox.Location = New System.Drawing.Point(0, 314)
        Me.GarlanoPictureBox.Name = "GarlanoPictureBox"
        Me.GarlanoPictureBox.Size = New System.Drawing.Size(98, 47)
        Me.GarlanoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GarlanoPictureBox.TabIndex = 93
        Me.GarlanoPictureBox.TabStop = False
        'Pressure1NameLabel
        Me.Pressure1NameLabel.BackColor = System.Drawing.Color.White
        Me.Pressure1NameLabel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure1NameLabel.Location = New System.Drawing.Point(-1, 433)
        Me.Pressure1NameLabel.Name = "Pressure1NameLabel"
        Me.Pressure1NameLabel.Size = New System.Drawing.Size(96, 19)
        Me.Pressure1NameLabel.TabIndex = 94
        Me.Pressure1NameLabel.Text = "Pressure 1 Name"
        Me.Pressure1NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Pressure2NameLabel
        Me.Pressure2NameLabel.BackColor = System.Drawing.Color.White
        Me.Pressure2NameLabel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure2NameLabel.Location = New System.Drawing.Point(538, 436)
        Me.Pressure2NameLabel.Name = "Pressure2NameLabel"
        Me.Pressure2NameLabel.Size = New System.Drawing.Size(97, 15)
        Me.Pressure2NameLabel.TabIndex = 95
        Me.Pressure2NameLabel.Text = "Pressure 2 Name"
        Me.Pressure2NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'GaugeControl1
        Me.GaugeControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugeControl1.Controls.Add(Me.btnExit)
        Me.GaugeControl1.Controls.Add(Me.btnMenu)
        Me.GaugeControl1.Controls.Add(Me.ZeroButton)
        Me.GaugeControl1.Controls.Add(Me.btnZeroTension)
        Me.GaugeControl1.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.CircularGauge1})
        Me.GaugeControl1.Location = New System.Drawing.Point(91, -6)
        Me.GaugeControl1.Name = "GaugeControl1"
        Me.GaugeControl1.Size = New System.Drawing.Size(452, 455)
        Me.GaugeControl1.TabIndex = 99
        'ZeroButton
        Me.ZeroButton.BackColor = System.Drawing.Color.Silver
        Me.ZeroButton.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZeroButton.ForeColor = System.Drawing.Color.Black
        Me.ZeroButton.Location = New System.Drawing.Point(185, 353)
        Me.ZeroButton.Name = "ZeroButton"
        Me.ZeroButton.Size = New System.Drawing.Size(83, 43)
        Me.ZeroButton.TabIndex = 100
        Me.ZeroButton.Text = "RESET"
        Me.ZeroButton.UseVisualStyleBackColor = False
        'CircularGauge1
        Me.CircularGauge1.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent() {Me.ArcScaleBackgroundLayerComponent1})
        Me.CircularGauge1.Bounds = New System.Drawing.Rectangle(6, 6, 440, 443)
        Me.CircularGauge1.EffectLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleEffectLayerComponent() {Me.ArcScaleEffectLayerComponent1})
        Me.CircularGauge1.Labels.AddRange(New DevExpress.XtraGauges.Win.Base.LabelComponent() {Me.LabelComponent1})
        Me.CircularGauge1.Name = "CircularGauge1"
        Me.CircularGauge1.Needles.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent() {Me.ArcScaleNeedleComponent1, Me.ArcScaleNeedleComponent2, Me.ArcScaleNeedleComponent3})
        Me.CircularGauge1.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.ArcScaleComponent1, Me.ArcScaleComponent2})
        Me.CircularGauge1.SpindleCaps.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent() {Me.ArcScaleSpindleCapComponent1})
        'ArcScaleBackgroundLayerComponent1
        Me.ArcScaleBackgroundLayerComponent1.ArcScale = Me.ArcScaleComponent1
        Me.ArcScaleBackgroundLayerComponent1.Name = "bg1"
        Me.ArcScaleBackgroundLayerComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType.CircularFull
        Me.ArcScaleBackgroundLayerComponent1.ZOrder = 1000
        'ArcScaleComponent1
        Me.ArcScaleComponent1.AppearanceTickmarkText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArcScaleComponent1.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.ArcScaleComponent1.EndAngle = 60
        Me.ArcScaleComponent1.MajorTickCount = 9
        Me.ArcScaleComponent1.MajorTickmark.FormatString = "{0:F0}"
        Me.ArcScaleComponent1.MajorTickmark.ShapeOffset = -7.3!
        Me.ArcScaleComponent1.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.BarH10_50
        Me.ArcScaleComponent1.MajorTickmark.TextOffset = -20.0!
        Me.ArcScaleComponent1.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.TopToBottom
        Me.ArcScaleComponent1.MaxValue = 8000.0!
        Me.ArcScaleComponent1.MinorTickCount = 9
        Me.ArcScaleComponent1.MinorTickmark.ShapeOffset = -3.3!
        Me.ArcScaleComponent1.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Circular5
        Me.ArcScaleComponent1.Name = "scale1"
        Me.ArcScaleComponent1.RadiusX = 98.0!
        Me.ArcScaleComponent1.RadiusY = 98.0!
        Me.ArcScaleComponent1.StartAngle = -240
        Me.ArcScaleComponent1.Value = 1000.0!
        'ArcScaleEffectLayerComponent1
        Me.ArcScaleEffectLayerComponent1.ArcScale = Me.ArcScaleComponent1
        Me.ArcScaleEffectLayerComponent1.Name = "effect1"
        Me.ArcScaleEffectLayerComponent1.ScaleCenterPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.533!, 0.95!)
        Me.ArcScaleEffectLayerComponent1.Shader = New DevExpress.XtraGauges.Core.Drawing.GrayShader("")
        Me.ArcScaleEffectLayerComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.EffectLayerShapeType.Bar
        Me.ArcScaleEffectLayerComponent1.Size = New System.Drawing.SizeF(190.0!, 105.0!)
        Me.ArcScaleEffectLayerComponent1.ZOrder = -1000
        'LabelComponent1
        Me.LabelComponent1.AppearanceText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelComponent1.AppearanceText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Yellow")
        Me.LabelComponent1.Name = "CircularGauge1_Label1"
        Me.LabelComponent1.Position = New DevExpress.XtraGauges.Core.Base.PointF2D(125.3!, 190.6!)
        Me.LabelComponent1.Size = New System.Drawing.SizeF(75.0!, 25.0!)
        Me.LabelComponent1.Text = "TENSION"
        Me.LabelComponent1.ZOrder = -1001
        'ArcScaleNeedleComponent1
        Me.ArcScaleNeedleComponent1.ArcScale = Me.ArcScaleComponent1
        Me.ArcScaleNeedleComponent1.EndOffset = -7.0!
        Me.ArcScaleNeedleComponent1.Name = "needle1"
        Me.ArcScaleNeedleComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.BarH19
        Me.ArcScaleNeedleComponent1.StartOffset = -23.0!
        Me.ArcScaleNeedleComponent1.ZOrder = -50
        'ArcScaleNeedleComponent2
        Me.ArcScaleNeedleComponent2.ArcScale = Me.ArcScaleComponent2
        Me.ArcScaleNeedleComponent2.Name = "CircularGauge1_Needle2"
        Me.ArcScaleNeedleComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Circular4
        Me.ArcScaleNeedleComponent2.StartOffset = -4.4!
        Me.ArcScaleNeedleComponent2.ZOrder = -50
        'ArcScaleComponent2
        Me.ArcScaleComponent2.AppearanceScale.Brush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Yellow")
        Me.ArcScaleComponent2.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Yellow")
        Me.ArcScaleComponent2.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.ArcScaleComponent2.EndAngle = 60
        Me.ArcScaleComponent2.MajorTickCount = 9
        Me.ArcScaleComponent2.MajorTickmark.FormatString = "{0:F0}"
        Me.ArcScaleComponent2.MajorTickmark.ShapeOffset = -8.0!
        Me.ArcScaleComponent2.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.CircularBlock2_2
        Me.ArcScaleComponent2.MajorTickmark.TextOffset = -20.0!
        Me.ArcScaleComponent2.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.TopToBottom
        Me.ArcScaleComponent2.MaxValue = 800.0!
        Me.ArcScaleComponent2.MinorTickCount = 9
        Me.ArcScaleComponent2.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.CircularBlock1_3
        Me.ArcScaleComponent2.MinValue = -800.0!
        Me.ArcScaleComponent2.Name = "scale2"
        Me.ArcScaleComponent2.RadiusX = 65.0!
        Me.ArcScaleComponent2.RadiusY = 65.0!
        Me.ArcScaleComponent2.StartAngle = -240
        Me.ArcScaleComponent2.ZOrder = -1
        'ArcScaleNeedleComponent3
        Me.ArcScaleNeedleComponent3.ArcScale = Me.ArcScaleComponent1
        Me.ArcScaleNeedleComponent3.Name = "CircularGauge1_Needle3"
        Me.ArcScaleNeedleComponent3.StartOffset = -4.4!
        Me.ArcScaleNeedleComponent3.ZOrder = -50
        'ArcScaleSpindleCapComponent1
        Me.ArcScaleSpindleCapComponent1.ArcScale = Me.ArcScaleComponent1
        Me.ArcScaleSpindleCapComponent1.Name = "cap1"
        Me.ArcScaleSpindleCapComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.SpindleCapShapeType.InvertedCircular4_6
        Me.ArcScaleSpindleCapComponent1.ZOrder = -205
        'MenuForm
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(634, 453)
        Me.Controls.Add(Me.GarlanoPictureBox)
        Me.Controls.Add(Me.MaxDepthAlarmTextBox)
        Me.Controls.Add(Me.Pressure2NameLabel)
        Me.Controls.Add(Me.Pressure1NameLabel)
        Me.Controls.Add(Me.LineSpeedLabel)
        Me.Controls.Add(Me.LineSpeedBox)
        Me.Controls.Add(Me.TensionBox)
        Me.Controls.Add(Me.TensionLabel)
        Me.Controls.Add(Me.DepthLabel)
        Me.Controls.Add(Me.DepthBox)
        Me.Controls.Add(Me.GaugeControl1)
        Me.Controls.Add(Me.Pressure1TextBox)
        Me.Controls.Add(Me.Pressure2TextBox)
        Me.Controls.Add(Me.Pressure2Label)
        Me.Controls.Add(Me.Pressure1Label)
        Me.Controls.Add(Me.ReleaseButton)
        Me.Controls.Add(Me.MaxSDEnabledLabel)
        Me.Controls.Add(Me.MaxDepthAlarmLabel)
        Me.Controls.Add(Me.SurfaceAlarmLabel)
        Me.Controls.Add(Me.DisMaxDepthSDButton)
        Me.Controls.Add(Me.SDTextBox)
        Me.Controls.Add(Me.DepAlarmTextBox)
        Me.Controls.Add(Me.DiffTensionSDLabel)
        Me.Controls.Add(Me.TenAlarmTextBox)
        Me.Controls.Add(Me.TensionSDLabel)
        Me.Controls.Add(Me.StopWatchGroupBox)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.lblTimeOfDay)
        Me.Controls.Add(Me.lblDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "MenuForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Contoso Hoist Systems"
        Me.StopWatchGroupBox.ResumeLayout(False)
        CType(Me.GarlanoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GaugeControl1.ResumeLayout(False)
        CType(Me.CircularGauge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleEffectLayerComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleNeedleComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleNeedleComponent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleComponent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleNeedleComponent3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleSpindleCapComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
