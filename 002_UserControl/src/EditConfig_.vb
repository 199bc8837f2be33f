''' <summary>
''' One configuration entry in a row: name, track bar, number box with unit, range text and a view text.
''' CValue is the raw value in track units; the number box shows CValue / CNTScale with CNumPoint decimals,
''' within the track range / CNTScale (CTrackMin and CTrackMax set CNumMin and CNumMax).
''' </summary>
Public Class EditConfig_
    Inherits System.Windows.Forms.UserControl

    Public Enum CVType
        CView
        CV_Number
    End Enum

    Public Event CValueChange(ByVal sender As Object, ByVal e As EventArgs)

    Private lblName As New Label With {.AutoSize = False, .Location = New Point(0, 6), .Size = New Size(130, 18)}
    Private trkValue As New TrackBar With {.AutoSize = False, .Location = New Point(130, 0), .Size = New Size(200, 29), .TickStyle = TickStyle.None}
    Private numValue As New NumericUpDown With {.Location = New Point(345, 4), .Size = New Size(80, 21)}
    Private lblUnit As New Label With {.AutoSize = True, .Location = New Point(428, 6)}
    Private lblRange As New Label With {.AutoSize = True, .Location = New Point(470, 6)}
    Private lblView As New Label With {.AutoSize = True, .Location = New Point(600, 6)}
    Private _value As Long
    Private _scale As Long = 1
    Private _numMove As Long
    Private _rangeMove As Long
    Private _style As CVType = CVType.CView
    Private showing As Boolean

    Public Sub New()
        Me.Size = New Size(675, 29)
        Me.Controls.AddRange(New Control() {lblName, trkValue, numValue, lblUnit, lblRange, lblView})
        AddHandler trkValue.Scroll, Sub() CValue = trkValue.Value
        AddHandler numValue.ValueChanged, Sub() If Not showing Then CValue = CLng(numValue.Value * _scale)
    End Sub

    ''' <summary>Shows the raw value on the track bar and the number box, each held inside its range.</summary>
    Private Sub ShowValue()
        showing = True
        trkValue.Value = Math.Min(Math.Max(_value, trkValue.Minimum), trkValue.Maximum)
        numValue.Value = Math.Min(Math.Max(CDec(_value) / _scale, numValue.Minimum), numValue.Maximum)
        showing = False
    End Sub

    Public Property CValue() As Long
        Get
            Return _value
        End Get
        Set(ByVal value As Long)
            If value = _value Then Return
            _value = value
            ShowValue()
            If _style = CVType.CView Then lblView.Text = numValue.Value.ToString("F" & numValue.DecimalPlaces) & lblUnit.Text
            RaiseEvent CValueChange(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property CName() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return lblUnit.Text
        End Get
        Set(ByVal value As String)
            lblUnit.Text = value
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return lblRange.Text
        End Get
        Set(ByVal value As String)
            lblRange.Text = value
        End Set
    End Property

    Public Property CView() As String
        Get
            Return lblView.Text
        End Get
        Set(ByVal value As String)
            If value <> "CView" Then lblView.Text = value ' "CView" is the designers' placeholder, no view
        End Set
    End Property

    ''' <summary>CView shows the view text after the range; CV_Number shows the number box alone.</summary>
    Public Property CViewStyle() As CVType
        Get
            Return _style
        End Get
        Set(ByVal value As CVType)
            _style = value
            lblView.Visible = (value = CVType.CView)
        End Set
    End Property

    Public Property CNumMin() As Decimal
        Get
            Return numValue.Minimum
        End Get
        Set(ByVal value As Decimal)
            showing = True
            numValue.Minimum = value
            ShowValue()
        End Set
    End Property

    Public Property CNumMax() As Decimal
        Get
            Return numValue.Maximum
        End Get
        Set(ByVal value As Decimal)
            showing = True
            numValue.Maximum = value
            ShowValue()
        End Set
    End Property

    Public Property CNumPoint() As Integer
        Get
            Return numValue.DecimalPlaces
        End Get
        Set(ByVal value As Integer)
            numValue.DecimalPlaces = value
        End Set
    End Property

    Public Property CNumIncrement() As Decimal
        Get
            Return numValue.Increment
        End Get
        Set(ByVal value As Decimal)
            numValue.Increment = value
        End Set
    End Property

    ''' <summary>Raw track units per shown unit (10 for one decimal place).</summary>
    Public Property CNTScale() As Long
        Get
            Return _scale
        End Get
        Set(ByVal value As Long)
            _scale = value
            ShowValue()
        End Set
    End Property

    Public Property CTrackMin() As Integer
        Get
            Return trkValue.Minimum
        End Get
        Set(ByVal value As Integer)
            trkValue.Minimum = value
            CNumMin = CDec(value) / _scale
        End Set
    End Property

    Public Property CTrackMax() As Integer
        Get
            Return trkValue.Maximum
        End Get
        Set(ByVal value As Integer)
            trkValue.Maximum = value
            CNumMax = CDec(value) / _scale
        End Set
    End Property

    ''' <summary>Pixels by which the number box and its unit sit right of their place.</summary>
    Public Property CNumRightMove() As Long
        Get
            Return _numMove
        End Get
        Set(ByVal value As Long)
            numValue.Left += value - _numMove
            lblUnit.Left += value - _numMove
            _numMove = value
        End Set
    End Property

    ''' <summary>Pixels by which the range text sits right of its place.</summary>
    Public Property CRangeRightMove() As Long
        Get
            Return _rangeMove
        End Get
        Set(ByVal value As Long)
            lblRange.Left += value - _rangeMove
            _rangeMove = value
        End Set
    End Property

End Class
