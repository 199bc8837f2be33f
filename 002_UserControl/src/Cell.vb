' A user control that shows a value and an index in two labels, Label23 and Label42. Each property
' keeps its value in a backing field and copies it to the matching label as soon as it is set. The
' constructor applies the default colors to the labels once designer setup has run. The
' Description attributes supply the text shown for these properties in the designer's property
' grid.
Imports System.ComponentModel

Public Class cell

    ''' <summary>
    ''' The constructor copies only the four color defaults to the labels, so these two text
    ''' defaults are kept only in the fields until a setter runs.
    ''' </summary>
    Private _cellVal As String = "3.212V"
    Private _cellIndex As String = "1"
    Private _valBackColor As Color = Color.White
    Private _IndexBackColor As Color = Color.MediumSpringGreen
    Private _valForeColor As Color = Color.MediumBlue
    Private _IndexForeColor As Color = Color.Black

    <Description("Cell控件数值")> _
    Public Property CellVal() As String
        Get
            Return _cellVal
        End Get
        Set(ByVal value As String)
            _cellVal = value
            ' The getter returns the field, not Label23.Text, so text written to the label
            ' directly is not read back.
            Label23.Text = value
        End Set
    End Property

    <Description("Cell控件序号")> _
    Public Property CellIndex() As String
        Get
            Return _cellIndex
        End Get
        Set(ByVal value As String)
            _cellIndex = value
            Label42.Text = value
        End Set
    End Property

    <Description("Cell控件数值背景颜色")> _
    Public Property CellValBackColor() As Color
        Get
            Return _valBackColor
        End Get
        Set(ByVal value As Color)
            _valBackColor = value
            Label23.BackColor = value
        End Set
    End Property

    <Description("Cell控件序号背景颜色")> _
    Public Property CellIndexBackColor() As Color
        Get
            Return _IndexBackColor
        End Get
        Set(ByVal value As Color)
            _IndexBackColor = value
            Label42.BackColor = value
        End Set
    End Property

    <Description("Cell控件数值前景颜色")> _
    Public Property CellValForeColor() As Color
        Get
            Return _valForeColor
        End Get
        Set(ByVal value As Color)
            _valForeColor = value
            Label23.ForeColor = value
        End Set
    End Property

    <Description("Cell控件序号前景颜色")> _
    Public Property CellIndexForeColor() As Color
        Get
            Return _IndexForeColor
        End Get
        Set(ByVal value As Color)
            _IndexForeColor = value
            Label42.ForeColor = value
        End Set
    End Property

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' Suspending layout groups the four color changes below into a single layout pass on
        ' ResumeLayout.
        Me.SuspendLayout()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Label23.ForeColor = _valForeColor
        Label42.ForeColor = _IndexForeColor
        Label23.BackColor = _valBackColor
        Label42.BackColor = _IndexBackColor
        Me.ResumeLayout()

    End Sub

End Class
