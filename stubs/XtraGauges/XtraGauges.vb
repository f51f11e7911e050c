' Stand-in for the DevExpress gauge controls (DevExpress.XtraGauges, DevExpress.XtraEditors), which no
' package registry here serves. It holds only the types and members that MenuForm uses. GaugeControl
' draws each circular gauge: its scales as arcs with their major tick labels, and each needle at its
' scale's Value between MinValue and MaxValue.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        NoBorder
        Simple
        Flat
    End Enum
End Namespace

Namespace DevExpress.XtraGauges.Base
    Public Interface IGauge
        Sub Draw(ByVal g As Graphics)
        Property Owner() As Control
    End Interface
End Namespace

Namespace DevExpress.XtraGauges.Core.Base
    Public Structure PointF2D
        Public X, Y As Single
        Public Sub New(ByVal x As Single, ByVal y As Single)
            Me.X = x
            Me.Y = y
        End Sub
    End Structure
End Namespace

Namespace DevExpress.XtraGauges.Core.Model
    Public Enum BackgroundLayerShapeType
        CircularFull
    End Enum
    Public Enum TickmarkShapeType
        BarH10_50
        Circular5
        CircularBlock1_3
        CircularBlock2_2
    End Enum
    Public Enum LabelOrientation
        [Default]
        TopToBottom
    End Enum
    Public Enum EffectLayerShapeType
        Bar
    End Enum
    Public Enum NeedleShapeType
        Circular4
        BarH19
        Surveyor
    End Enum
    Public Enum SpindleCapShapeType
        InvertedCircular4_6
    End Enum
End Namespace

Namespace DevExpress.XtraGauges.Core.Drawing
    ''' <summary>A solid colour given as "Color:Name".</summary>
    Public Class SolidBrushObject
        Public ReadOnly Color As Color
        Public Sub New(ByVal Description As String)
            Color = Color.FromName(Description.Substring(Description.IndexOf(":"c) + 1))
        End Sub
    End Class
    Public Class GrayShader
        Public Sub New(ByVal Data As String)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win.Base
    Public Class AppearanceText
        Public Property Font As Font = New Font("Tahoma", 8.25!)
        Public Property TextBrush As DevExpress.XtraGauges.Core.Drawing.SolidBrushObject
    End Class

    ''' <summary>What every gauge part shares; BeginInit and EndInit are kept for the designer code.</summary>
    Public Class GaugeComponent
        Implements ISupportInitialize
        Public Property Name As String
        Public Property ZOrder As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelComponent
        Inherits GaugeComponent
        Public Property AppearanceText As New AppearanceText()
        Public Property Position As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property Size As SizeF
        Public Property Text As String
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win
    Public Class GaugeCollection
        Inherits List(Of DevExpress.XtraGauges.Base.IGauge)
        Private ReadOnly Owner As Control
        Public Sub New(ByVal Owner As Control)
            Me.Owner = Owner
        End Sub
        Public Overloads Sub AddRange(ByVal Gauges() As DevExpress.XtraGauges.Base.IGauge)
            For Each Gauge In Gauges
                Gauge.Owner = Owner
            Next
            MyBase.AddRange(Gauges)
            Owner.Invalidate()
        End Sub
    End Class

    Public Class GaugeControl
        Inherits Control
        ''' <summary>
        ''' This stub keeps BorderStyle but never reads it, so no border is drawn for any setting,
        ''' whereas the DevExpress control draws the border that the style names.
        ''' </summary>
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public ReadOnly Property Gauges As GaugeCollection

        Public Sub New()
            Gauges = New GaugeCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For Each Gauge In Gauges
                Gauge.Draw(e.Graphics)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Circular
    Public Class TickmarkSettings
        Public Property FormatString As String = "{0}"
        Public Property ShapeOffset As Single
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.TickmarkShapeType
        Public Property TextOffset As Single
        Public Property TextOrientation As DevExpress.XtraGauges.Core.Model.LabelOrientation
    End Class

    Public Class AppearanceScale
        Public Property Brush As DevExpress.XtraGauges.Core.Drawing.SolidBrushObject
    End Class

    Public Class ArcScaleComponent
        Inherits DevExpress.XtraGauges.Win.Base.GaugeComponent
        Friend Gauge As CircularGauge
        Private mValue, mMinValue As Single
        Private mMaxValue As Single = 100
        Private Updating As Boolean
        Public Property AppearanceTickmarkText As New DevExpress.XtraGauges.Win.Base.AppearanceText()
        Public Property AppearanceScale As New AppearanceScale()
        Public Property Center As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property StartAngle As Single
        Public Property EndAngle As Single
        Public Property MajorTickCount As Integer = 2
        ''' <summary>
        ''' This stub stores MinorTickCount but Draw never uses it, so no minor ticks appear,
        ''' whereas DevExpress draws minor ticks between the major ones.
        ''' </summary>
        Public Property MinorTickCount As Integer
        Public Property MajorTickmark As New TickmarkSettings()
        Public Property MinorTickmark As New TickmarkSettings()
        Public Property RadiusX As Single
        Public Property RadiusY As Single

        Public Property Value As Single
            Get
                Return mValue
            End Get
            Set(ByVal NewValue As Single)
                mValue = NewValue
                Changed()
            End Set
        End Property
        Public Property MinValue As Single
            Get
                Return mMinValue
            End Get
            Set(ByVal NewValue As Single)
                mMinValue = NewValue
                Changed()
            End Set
        End Property
        Public Property MaxValue As Single
            Get
                Return mMaxValue
            End Get
            Set(ByVal NewValue As Single)
                mMaxValue = NewValue
                Changed()
            End Set
        End Property

        Public Sub BeginUpdate()
            Updating = True
        End Sub
        Public Sub EndUpdate()
            Updating = False
            Changed()
        End Sub

        Private Sub Changed()
            If Not Updating AndAlso Gauge IsNot Nothing AndAlso Gauge.Owner IsNot Nothing Then Gauge.Owner.Invalidate()
        End Sub

        ''' <summary>The angle in degrees of a value, clamped to the scale's ends.</summary>
        Public Function AngleOf(ByVal v As Single) As Single
            Dim Span As Single = MaxValue - MinValue
            If Span = 0 Then Return StartAngle
            Dim Part As Single = Math.Max(0, Math.Min(1, (v - MinValue) / Span))
            Return StartAngle + Part * (EndAngle - StartAngle)
        End Function
    End Class

    Public Class ArcScaleLayer
        Inherits DevExpress.XtraGauges.Win.Base.GaugeComponent
        Public Property ArcScale As ArcScaleComponent
    End Class

    Public Class ArcScaleBackgroundLayerComponent
        Inherits ArcScaleLayer
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType
    End Class

    Public Class ArcScaleEffectLayerComponent
        Inherits ArcScaleLayer
        Public Property ScaleCenterPos As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property Shader As DevExpress.XtraGauges.Core.Drawing.GrayShader
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.EffectLayerShapeType
        Public Property Size As SizeF
    End Class

    Public Class ArcScaleNeedleComponent
        Inherits ArcScaleLayer
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.NeedleShapeType
        Public Property StartOffset As Single
        Public Property EndOffset As Single
    End Class

    Public Class ArcScaleSpindleCapComponent
        Inherits ArcScaleLayer
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.SpindleCapShapeType
    End Class

    ''' <summary>
    ''' A circular gauge drawn in a 250 by 250 model square that is fitted to its Bounds.
    ''' </summary>
    Public Class CircularGauge
        Inherits DevExpress.XtraGauges.Win.Base.GaugeComponent
        Implements DevExpress.XtraGauges.Base.IGauge
        Public Property Bounds As Rectangle
        Public Property Owner As Control Implements DevExpress.XtraGauges.Base.IGauge.Owner
        Public ReadOnly BackgroundLayers As New List(Of ArcScaleBackgroundLayerComponent)
        Public ReadOnly EffectLayers As New List(Of ArcScaleEffectLayerComponent)
        Public ReadOnly Labels As New List(Of DevExpress.XtraGauges.Win.Base.LabelComponent)
        Public ReadOnly Needles As New List(Of ArcScaleNeedleComponent)
        Public ReadOnly SpindleCaps As New List(Of ArcScaleSpindleCapComponent)
        Public ReadOnly Scales As New ScaleList(Me)

        Public Class ScaleList
            Inherits List(Of ArcScaleComponent)
            Private ReadOnly Gauge As CircularGauge
            Public Sub New(ByVal Gauge As CircularGauge)
                Me.Gauge = Gauge
            End Sub
            Public Overloads Sub AddRange(ByVal Scales() As ArcScaleComponent)
                For Each Scale In Scales
                    Scale.Gauge = Gauge
                Next
                MyBase.AddRange(Scales)
            End Sub
        End Class

        Private Shared Function PointAt(ByVal Center As PointF, ByVal Radius As Single, ByVal Angle As Single) As PointF
            Dim r As Double = Angle * Math.PI / 180
            Return New PointF(CSng(Center.X + Radius * Math.Cos(r)), CSng(Center.Y + Radius * Math.Sin(r)))
        End Function

        Public Sub Draw(ByVal g As Graphics) Implements DevExpress.XtraGauges.Base.IGauge.Draw
            Dim State = g.Save()
            Dim Size As Single = Math.Min(Bounds.Width, Bounds.Height)
            g.TranslateTransform(Bounds.X + (Bounds.Width - Size) / 2, Bounds.Y + (Bounds.Height - Size) / 2)
            g.ScaleTransform(Size / 250.0!, Size / 250.0!)
            ' This stub always draws a grey ring around a black disc, whatever ShapeType says,
            ' while DevExpress draws the background shape that ShapeType names; EffectLayers are
            ' never drawn here.
            If BackgroundLayers.Count > 0 Then
                g.FillEllipse(Brushes.DimGray, 2, 2, 246, 246)
                g.FillEllipse(Brushes.Black, 10, 10, 230, 230)
            End If
            For Each Scale In Scales
                Dim c As New PointF(Scale.Center.X, Scale.Center.Y)
                Dim ScaleColor As Color = If(Scale.AppearanceScale.Brush Is Nothing, Color.White, Scale.AppearanceScale.Brush.Color)
                Dim TextColor As Color = If(Scale.AppearanceTickmarkText.TextBrush Is Nothing, Color.White, Scale.AppearanceTickmarkText.TextBrush.Color)
                Using ArcPen As New Pen(ScaleColor, 2), TextBrush As New SolidBrush(TextColor)
                    g.DrawArc(ArcPen, c.X - Scale.RadiusX, c.Y - Scale.RadiusY, 2 * Scale.RadiusX, 2 * Scale.RadiusY, Scale.StartAngle, Scale.EndAngle - Scale.StartAngle)
                    Dim Majors As Integer = Math.Max(2, Scale.MajorTickCount)
                    For i As Integer = 0 To Majors - 1
                        Dim v As Single = Scale.MinValue + i * (Scale.MaxValue - Scale.MinValue) / (Majors - 1)
                        Dim a As Single = Scale.AngleOf(v)
                        g.DrawLine(ArcPen, PointAt(c, Scale.RadiusX, a), PointAt(c, Scale.RadiusX - 6, a))
                        ' The tickmark ShapeType, ShapeOffset and TextOrientation are ignored
                        ' here, so ticks are plain 6-unit lines and labels stay horizontal, while
                        ' DevExpress draws the tick shape that ShapeType names.
                        Dim Text As String = String.Format(Scale.MajorTickmark.FormatString, v)
                        Dim t As PointF = PointAt(c, Scale.RadiusX + Scale.MajorTickmark.TextOffset + 6, a)
                        Dim m As SizeF = g.MeasureString(Text, Scale.AppearanceTickmarkText.Font)
                        g.DrawString(Text, Scale.AppearanceTickmarkText.Font, TextBrush, t.X - m.Width / 2, t.Y - m.Height / 2)
                    Next
                End Using
            Next
            For Each Label In Labels
                Dim LabelColor As Color = If(Label.AppearanceText.TextBrush Is Nothing, Color.White, Label.AppearanceText.TextBrush.Color)
                Using LabelBrush As New SolidBrush(LabelColor)
                    Dim m As SizeF = g.MeasureString(Label.Text, Label.AppearanceText.Font)
                    g.DrawString(Label.Text, Label.AppearanceText.Font, LabelBrush, Label.Position.X - m.Width / 2, Label.Position.Y - m.Height / 2)
                End Using
            Next
            For Each Needle In Needles
                If Needle.ArcScale Is Nothing Then Continue For
                Dim Scale = Needle.ArcScale
                Dim c As New PointF(Scale.Center.X, Scale.Center.Y)
                Dim a As Single = Scale.AngleOf(Scale.Value)
                Dim NeedleColor As Color = If(Scale.AppearanceScale.Brush Is Nothing, Color.OrangeRed, Scale.AppearanceScale.Brush.Color)
                If Needle.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Surveyor Then NeedleColor = Color.Red
                ' This stub draws each needle as a straight line from the centre, which is 3 wide
                ' for Circular4 and 5 wide otherwise, and it ignores StartOffset, whereas
                ' DevExpress draws the needle shape that ShapeType names.
                Using NeedlePen As New Pen(NeedleColor, If(Needle.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Circular4, 3, 5))
                    NeedlePen.EndCap = LineCap.Triangle
                    g.DrawLine(NeedlePen, c, PointAt(c, Scale.RadiusX + Needle.EndOffset - 4, a))
                End Using
            Next
            For Each Cap In SpindleCaps
                Dim c As New PointF(Cap.ArcScale.Center.X, Cap.ArcScale.Center.Y)
                ' This stub draws every cap as the same silver 16-unit disc, whatever ShapeType
                ' says, while DevExpress draws the cap shape that ShapeType names.
                g.FillEllipse(Brushes.Silver, c.X - 8, c.Y - 8, 16, 16)
            Next
            g.Restore(State)
        End Sub
    End Class
End Namespace
