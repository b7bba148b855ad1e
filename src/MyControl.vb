''' <summary>
''' A named slider with a number box, its unit, its range and a value label. CTrackValue is the raw
''' word; the number box shows it divided by CNTScale.
''' </summary>
Public Class MyControl
    Public Enum CVType
        正常显示
        百分比显示
        显示时间
    End Enum

    ''' <summary>
    ''' Raised once for each change of the value, from the slider or the number box.
    ''' </summary>
    Public Event myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Slider steps per number-box unit: the slider holds the number times this, so with 10 a box
    ''' value of 24.5 is slider value 245.
    ''' </summary>
    Dim TrackScale As Integer = 1
    ''' <summary>
    ''' True only while ShowNumber writes the number box, so NumericUpDown1_ValueChanged does not
    ''' push that value back into the slider.
    ''' </summary>
    Dim Syncing As Boolean
    ''' <summary>
    ''' Designer positions taken in New, after InitializeComponent has placed the controls; the
    ''' three RightMove properties are offsets from these, so setting one twice does not add up.
    ''' </summary>
    Dim NumLeft, RangeLeft, TrackBarLeft As Integer
    Dim ViewStyle As CVType
    Dim ValueInit As Double
    Dim UnitInit As String = ""

    Public Sub New()
        InitializeComponent()
        NumLeft = NumericUpDown1.Left
        RangeLeft = Label_Range.Left
        TrackBarLeft = myTrackBar1.Left
    End Sub

    Public Property CName() As String
        Get
            Return Label_Name.Text
        End Get
        Set(ByVal value As String)
            Label_Name.Text = value
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return Label_Unit.Text
        End Get
        Set(ByVal value As String)
            Label_Unit.Text = value
            ' 显示时间 reads CUnit to tell minutes from seconds, so a new unit redraws the label.
            ShowValue()
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return Label_Range.Text
        End Get
        Set(ByVal value As String)
            Label_Range.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The raw word; a value outside the slider's bounds throws, as the slider's Value does.
    ''' </summary>
    Public Property CTrackValue() As Integer
        Get
            Return myTrackBar1.Value
        End Get
        Set(ByVal value As Integer)
            myTrackBar1.Value = value
        End Set
    End Property

    Public Property CNTScale() As Integer
        Get
            Return TrackScale
        End Get
        Set(ByVal value As Integer)
            TrackScale = value
            SetTrackBounds()
        End Set
    End Property

    Public Property CNumMin() As Decimal
        Get
            Return NumericUpDown1.Minimum
        End Get
        Set(ByVal value As Decimal)
            NumericUpDown1.Minimum = value
            SetTrackBounds()
        End Set
    End Property

    Public Property CNumMax() As Decimal
        Get
            Return NumericUpDown1.Maximum
        End Get
        Set(ByVal value As Decimal)
            NumericUpDown1.Maximum = value
            SetTrackBounds()
        End Set
    End Property

    Public Property CNumIncrement() As Decimal
        Get
            Return NumericUpDown1.Increment
        End Get
        Set(ByVal value As Decimal)
            NumericUpDown1.Increment = value
        End Set
    End Property

    Public Property CNumPoint() As Integer
        Get
            Return NumericUpDown1.DecimalPlaces
        End Get
        Set(ByVal value As Integer)
            NumericUpDown1.DecimalPlaces = value
        End Set
    End Property

    Public Property CNumRightMove() As Integer
        Get
            Return NumericUpDown1.Left - NumLeft
        End Get
        Set(ByVal value As Integer)
            NumericUpDown1.Left = NumLeft + value
        End Set
    End Property

    Public Property CRangeRightMove() As Integer
        Get
            Return Label_Range.Left - RangeLeft
        End Get
        Set(ByVal value As Integer)
            Label_Range.Left = RangeLeft + value
        End Set
    End Property

    Public Property CTrackBarRightMove() As Integer
        Get
            Return myTrackBar1.Left - TrackBarLeft
        End Get
        Set(ByVal value As Integer)
            myTrackBar1.Left = TrackBarLeft + value
        End Set
    End Property

    Public Property CViewStyle() As CVType
        Get
            Return ViewStyle
        End Get
        Set(ByVal value As CVType)
            ViewStyle = value
            ShowValue()
        End Set
    End Property

    ''' <summary>
    ''' The base that 百分比显示 takes the value as a percentage of.
    ''' </summary>
    Public Property CTrackValue_init() As Double
        Get
            Return ValueInit
        End Get
        Set(ByVal value As Double)
            ValueInit = value
            ShowValue()
        End Set
    End Property

    Public Property CUnit_init() As String
        Get
            Return UnitInit
        End Get
        Set(ByVal value As String)
            UnitInit = value
            ShowValue()
        End Set
    End Property

    Private Sub SetTrackBounds()
        ' Slider bounds are the number box's bounds times the scale: a maximum of 60 with scale 10
        ' gives 600, so a word of 601 throws.
        myTrackBar1.Minimum = NumericUpDown1.Minimum * TrackScale
        myTrackBar1.Maximum = NumericUpDown1.Maximum * TrackScale
        ' Brings the number box and label back in line with the slider after the bounds move.
        ShowNumber()
    End Sub

    Private Sub ShowNumber()
        Syncing = True
        ' Divided as Decimal, so 245 over 10 gives exactly 24.5 for the box.
        NumericUpDown1.Value = CDec(myTrackBar1.Value) / TrackScale
        Syncing = False
        ShowValue()
    End Sub

    Private Sub ShowValue()
        Dim value As Double = myTrackBar1.Value / TrackScale
        Select Case ViewStyle
            Case CVType.百分比显示
                ' Percentage of the base: a value of 120 with base 24 gives 120 * 24 / 100 = 28.8,
                ' shown with one decimal and CUnit_init after it.
                Label_Value.Text = (value * ValueInit / 100).ToString("0.0") & UnitInit
            Case CVType.显示时间
                ' With unit min the value is minutes, otherwise seconds; the Double result is
                ' rounded to a whole second, so 90 minutes become 5400.
                Dim seconds As Integer = If(CUnit = "min", value * 60, value)
                ' Hours unpadded, minutes and seconds two digits: 5400 gives 1:30:00 and 90 gives
                ' 0:01:30.
                Label_Value.Text = String.Format("{0}:{1:00}:{2:00}", seconds \ 3600, seconds \ 60 Mod 60, seconds Mod 60)
            Case Else
                Label_Value.Text = ""
        End Select
    End Sub

    Private Sub myTrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myTrackBar1.ValueChanged
        ' A value typed into the number box also arrives here through the slider, so the public
        ' event fires once per change, after the box and label are updated.
        ShowNumber()
        RaiseEvent myTrackBar1_ValueChange(Me, e)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If Syncing Then Return
        ' Rounds the box value times the scale to a whole slider step (Math.Round on Decimal
        ' rounds halves to even); 12.34 with scale 10 gives 123.
        myTrackBar1.Value = Math.Round(NumericUpDown1.Value * TrackScale)
        ' Snaps the box to the slider; needed when rounding leaves the slider unchanged, since
        ' then no slider event follows.
        ShowNumber()
    End Sub
End Class
