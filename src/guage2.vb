Imports System.ComponentModel

''' <summary>
''' Draws a single coloured arc from the top of a 545-pixel square (start angle 270, clockwise),
''' whose sweep grows with Current above an offset set by the checked TensionScales button. The
''' colour is red outside a band just below Danger, and green inside it or when Caution and Danger
''' are both 0.
''' </summary>
Public Class Guage2
    Private mMin, mMax, mDanger, mCaution As Double
    Private mRange, mCurrent, mTick As Double
    Private mGap, mTall, mWide, mLeftSide, mTopSide As Integer

    <CategoryAttribute("Appearance"), DescriptionAttribute("The minimum gauge value")> _
       Public Property Minimum() As Double
        Get
            Return mMin
        End Get
        Set(ByVal Value As Double)
            mMin = Value
        End Set
    End Property

    <CategoryAttribute("Appearance"), DescriptionAttribute("The maximum gauge value")> _
    Public Property Maximum() As Double
        Get
            Return mMax
        End Get
        Set(ByVal Value As Double)
            mMax = Value
        End Set
    End Property

    <CategoryAttribute("Appearance"), DescriptionAttribute("The gauge danger value where the color changes to red")> _
    Public Property Danger() As Double
        Get
            Return mDanger
        End Get
        Set(ByVal Value As Double)
            mDanger = Value
        End Set
    End Property

    <CategoryAttribute("Appearance"), DescriptionAttribute("The gauge caution value where the color changes to green")> _
    Public Property Caution() As Double
        Get
            Return mCaution
        End Get
        Set(ByVal Value As Double)
            mCaution = Value
        End Set
    End Property

    <CategoryAttribute("Appearance"), DescriptionAttribute("The gauge height")> _
    Public Property Tall() As Integer
        Get
            Return mTall
        End Get
        Set(ByVal Value As Integer)
            mTall = Value
        End Set
    End Property

    <CategoryAttribute("Appearance"), DescriptionAttribute("The gauge width")> _
    Public Property Wide() As Integer
        Get
            Return mWide
        End Get
        Set(ByVal Value As Integer)
            mWide = Value
        End Set
    End Property

    <CategoryAttribute("Appearance"), DescriptionAttribute("The left edge location of the gauge")> _
 Public Property LeftSide() As Integer
        Get
            Return mLeftSide
        End Get
        Set(ByVal Value As Integer)
            mLeftSide = Value
        End Set
    End Property

    <CategoryAttribute("Appearance"), DescriptionAttribute("The top edge location of the gauge")> _
Public Property TopSide() As Integer
        Get
            Return mTopSide
        End Get
        Set(ByVal Value As Integer)
            mTopSide = Value
        End Set
    End Property

    ''' <summary>
    ''' After each paint this reads back the value clamped by SetGaugeParameters.
    ''' </summary>
    <CategoryAttribute("Data"), DescriptionAttribute("The present value of the gauge")> _
Public Property Current() As Double
        Get
            Return mCurrent
        End Get
        Set(ByVal Value As Double)
            mCurrent = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Routes all drawing through OnPaint into an off-screen buffer and skips the background
        ' erase, so each Invalidate repaints without flicker.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)
        UpdateStyles()

    End Sub

    ''' <summary>
    ''' Clamps mCurrent to Maximum and then to Minimum, so Minimum wins when the two cross, and both
    ''' at their default 0 force Current to 0. mTick and mGap split the range and the height into
    ''' five, with mGap rounded to Integer.
    ''' </summary>
    Private Sub SetGaugeParameters()
        If mCurrent > mMax Then
            mCurrent = mMax
        End If
        If mCurrent < mMin Then
            mCurrent = mMin
        End If
        mRange = mMax - mMin
        mTick = mRange / 5 ' There are 5 divisions 
        mGap = (mTall / 5)

    End Sub

    ''' <summary>
    ''' Floors the size at 50 pixels each way, then sets mTall to 90% of the height with mTopSide
    ''' centring it (height 300 gives 270 and 15), and sets mLeftSide and mWide to 5% and 20% of the
    ''' width.
    ''' </summary>
    Private Sub Gauge2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim l, t As Integer
        l = Me.ClientRectangle.Width
        t = Me.ClientRectangle.Height
        If t < 50 Then
            t = 50
            Me.Height = 50
        End If
        If l < 50 Then
            l = 50
            Me.Width = l
        End If
        mTall = Me.Height * 0.9
        mTopSide = (Me.Height - mTall) / 2
        mLeftSide = Me.Width * 0.05
        mWide = Me.Width * 0.2
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim g As System.Drawing.Graphics = e.Graphics
        'Define the necessary drawing variables.  
        Dim mypen As New System.Drawing.Pen(System.Drawing.Color.Black)
        Dim mysolidbrush As New System.Drawing.SolidBrush(System.Drawing.Color.Green)
        Dim myRectF As System.Drawing.Rectangle
        Dim myfont As System.Drawing.Font
        Dim mysweepangle As Integer
        Dim currents As Double

        Dim LeftE1, TopE1, mysizeE1 As Single
        Dim sweepangleE1 As Double


        ' Only the 545 size is kept; X and Y are moved below.
        myRectF = New Rectangle(0, 0, 545, 545)
        myfont = New Font("Times New Roman", 12, FontStyle.Regular)
        SetGaugeParameters()

        ' With both Caution and Danger at 0 this whole test is skipped and the brush keeps the
        ' green it was created with; Caution is used only here.
        If mCaution <> 0 Or mDanger <> 0 Then
            ' Each scale has its own green band below Danger: 200, 400, 800, or 1600 when none of
            ' the first three buttons is checked. Example on the 200 scale with Danger 1000: 1000
            ' or more and 600 or less are red, and anything between is green.
            If TensionScales.RadioButton100.Checked = True Then
                If mCurrent >= mDanger Or mCurrent <= mDanger - 200 Then
                    mysolidbrush.Color = System.Drawing.Color.Red
                    ' Green everywhere between
                Else
                    mysolidbrush.Color = System.Drawing.Color.Green
                End If
            ElseIf TensionScales.RadioButton200.Checked = True Then
                If mCurrent >= mDanger Or mCurrent <= mDanger - 400 Then
                    mysolidbrush.Color = System.Drawing.Color.Red
                    ' Green everywhere between
                Else
                    mysolidbrush.Color = System.Drawing.Color.Green
                End If
            ElseIf TensionScales.RadioButton400.Checked = True Then
                If mCurrent >= mDanger Or mCurrent <= mDanger - 800 Then
                    mysolidbrush.Color = System.Drawing.Color.Red
                    ' Green everywhere between
                Else
                    mysolidbrush.Color = System.Drawing.Color.Green
                End If
            Else
                If mCurrent >= mDanger Or mCurrent <= mDanger - 1600 Then
                    mysolidbrush.Color = System.Drawing.Color.Red
                    ' Green everywhere between
                Else
                    mysolidbrush.Color = System.Drawing.Color.Green
                End If
            End If
        End If

        ' The negative X puts the square's left 180 pixels beyond the control's left edge, and the
        ' 26-pixel pen straddles its outline.
        LeftE1 = -180
        TopE1 = 23
        mysizeE1 = 26
        myRectF.X = LeftE1
        myRectF.Y = TopE1
        mypen.Width = mysizeE1
        mypen.Color = mysolidbrush.Color

        Dim J As Integer
        Dim X As Double

        J = mWide + mLeftSide
        X = mMax

        currents = Current

        ' Sweep is (Current − offset) divided by offset × 0.06 degrees, giving divisors of 6, 12,
        ' 24 and 48. Example: on the 100 scale, Current 400 gives 300 / 6 = 50 degrees; otherwise,
        ' Current 2240 gives 1440 / 48 = 30 degrees. A value below the offset gives a negative
        ' sweep, which DrawArc draws anticlockwise from the top.
        If TensionScales.RadioButton100.Checked = True Then
            currents = (currents - 100)
            sweepangleE1 = currents / (600 / 100)
        ElseIf TensionScales.RadioButton200.Checked = True Then
            currents = (currents - 200)
            sweepangleE1 = currents / (1200 / 100)
        ElseIf TensionScales.RadioButton400.Checked = True Then
            currents = (currents - 400)
            sweepangleE1 = currents / (2400 / 100)
        Else
            currents = (currents - 800)
            sweepangleE1 = currents / (4800 / 100)
        End If
        ' Rounded to the nearest whole degree, with halves going to even.
        mysweepangle = Convert.ToInt32(sweepangleE1)
        g.DrawArc(mypen, myRectF, 270, mysweepangle)

        ' Disposes only what was created here; e.Graphics stays with the caller.
        mypen.Dispose()
        mysolidbrush.Dispose()
        myfont.Dispose()
        ' Raises the Paint event for the host form's handlers.
        MyBase.OnPaint(e)
    End Sub

    Private Sub Guage2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
