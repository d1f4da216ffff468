' Stand-in for the plain controls of DevComponents DotNetBar (LabelX, PanelEx, and in .Controls:
' ProgressBarX, CircularProgress, SlidePanel, DataGridViewX and its input and button columns), which no registry
' here serves. Each is the matching Windows Forms control; style settings are kept and change
' nothing in the drawing.
Namespace DevComponents.DotNetBar
    Public Class LabelX
        Inherits Label

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled

        ''' <summary>Horizontal placement of the text.</summary>
        Public Property TextAlignment As StringAlignment
            Get
                Select Case TextAlign
                    Case ContentAlignment.MiddleCenter
                        Return StringAlignment.Center
                    Case ContentAlignment.MiddleRight
                        Return StringAlignment.Far
                    Case Else
                        Return StringAlignment.Near
                End Select
            End Get
            Set(value As StringAlignment)
                Select Case value
                    Case StringAlignment.Center
                        TextAlign = ContentAlignment.MiddleCenter
                    Case StringAlignment.Far
                        TextAlign = ContentAlignment.MiddleRight
                    Case Else
                        TextAlign = ContentAlignment.MiddleLeft
                End Select
            End Set
        End Property
    End Class

    Public Class PanelEx
        Inherits Panel

        Public ReadOnly Property Style As New ItemStyle()
        Public Property CanvasColor As Color = Color.Empty
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property ShowFocusRectangle As Boolean
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    Public Class ProgressBarX
        Inherits ProgressBar

        Private _value As Integer

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Shadows Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled

        ''' <summary>Keeps the value that the code sets, also past Maximum (callers count on reading it
        ''' back); the bar shows it within Minimum and Maximum.</summary>
        Public Shadows Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                _value = value
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property
    End Class

    Public Class SlidePanel
        Inherits Panel
    End Class

    ''' <summary>The spinning busy sign: a marquee bar that moves while IsRunning is True.</summary>
    Public Class CircularProgress
        Inherits ProgressBar

        Public Property IsRunning As Boolean
            Get
                Return Style = ProgressBarStyle.Marquee
            End Get
            Set(value As Boolean)
                Style = If(value, ProgressBarStyle.Marquee, ProgressBarStyle.Blocks)
            End Set
        End Property

        ''' <summary>IsRunning under the other name that callers set it by.</summary>
        Public Property IsBusy As Boolean
            Get
                Return IsRunning
            End Get
            Set(value As Boolean)
                IsRunning = value
            End Set
        End Property
    End Class

    Public Class DataGridViewX
        Inherits DataGridView
    End Class

    ''' <summary>A text cell whose column limits the values typed into it.</summary>
    Friend Class RangeInputCell
        Inherits DataGridViewTextBoxCell

        ''' <summary>Numbers for the number columns, so typed text is parsed into them.</summary>
        Public Overrides ReadOnly Property ValueType As Type
            Get
                If TypeOf OwningColumn Is DataGridViewDoubleInputColumn Then Return GetType(Double)
                If TypeOf OwningColumn Is DataGridViewIntegerInputColumn Then Return GetType(Integer)
                Return MyBase.ValueType
            End Get
        End Property

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle,
                formattedValueTypeConverter As System.ComponentModel.TypeConverter,
                valueTypeConverter As System.ComponentModel.TypeConverter) As Object
            Dim value = MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
            Dim doubleColumn = TryCast(OwningColumn, DataGridViewDoubleInputColumn)
            If doubleColumn IsNot Nothing AndAlso TypeOf value Is Double Then
                Return Math.Max(doubleColumn.MinValue, Math.Min(doubleColumn.MaxValue, CDbl(value)))
            End If
            Dim integerColumn = TryCast(OwningColumn, DataGridViewIntegerInputColumn)
            If integerColumn IsNot Nothing AndAlso TypeOf value Is Integer Then
                Return Math.Max(integerColumn.MinValue, Math.Min(integerColumn.MaxValue, CInt(value)))
            End If
            Return value
        End Function
    End Class

    ''' <summary>A column of numbers; a typed value is held between MinValue and MaxValue.</summary>
    Public Class DataGridViewDoubleInputColumn
        Inherits DataGridViewTextBoxColumn

        Public Sub New()
            CellTemplate = New RangeInputCell()
        End Sub

        Public Property MinValue As Double = Double.MinValue
        Public Property MaxValue As Double = Double.MaxValue

        Public Overrides Function Clone() As Object
            Dim copy = DirectCast(MyBase.Clone(), DataGridViewDoubleInputColumn)
            copy.MinValue = MinValue
            copy.MaxValue = MaxValue
            Return copy
        End Function
    End Class

    ''' <summary>A column of whole numbers; a typed value is held between MinValue and MaxValue.</summary>
    Public Class DataGridViewIntegerInputColumn
        Inherits DataGridViewTextBoxColumn

        Public Sub New()
            CellTemplate = New RangeInputCell()
        End Sub

        Public Property MinValue As Integer = Integer.MinValue
        Public Property MaxValue As Integer = Integer.MaxValue
        Public Property Increment As Integer = 1

        Public Overrides Function Clone() As Object
            Dim copy = DirectCast(MyBase.Clone(), DataGridViewIntegerInputColumn)
            copy.MinValue = MinValue
            copy.MaxValue = MaxValue
            copy.Increment = Increment
            Return copy
        End Function
    End Class

    Public Class DataGridViewDateTimeInputColumn
        Inherits DataGridViewTextBoxColumn
    End Class

    Public Class DataGridViewButtonXColumn
        Inherits DataGridViewButtonColumn
    End Class

    ''' <summary>A drop-down column; the combo box settings go to its editing control.</summary>
    Public Class DataGridViewComboBoxExColumn
        Inherits DataGridViewComboBoxColumn

        Public Property DropDownStyle As ComboBoxStyle = ComboBoxStyle.DropDown
        Public Property AutoCompleteMode As AutoCompleteMode = AutoCompleteMode.None
        Public Property AutoCompleteSource As AutoCompleteSource = AutoCompleteSource.None
        Public Property DropDownHeight As Integer = 106
        Public Property IntegralHeight As Boolean = True

        Public Overrides Function Clone() As Object
            Dim copy = DirectCast(MyBase.Clone(), DataGridViewComboBoxExColumn)
            copy.DropDownStyle = DropDownStyle
            copy.AutoCompleteMode = AutoCompleteMode
            copy.AutoCompleteSource = AutoCompleteSource
            copy.DropDownHeight = DropDownHeight
            copy.IntegralHeight = IntegralHeight
            Return copy
        End Function
    End Class
End Namespace
