' Stand-in for FarPoint Spread for Windows Forms (not available here): the cell types (FarPoint.Win.Spread.CellType).
' A cell type decides how a cell's value is shown and whether the user may change it: text, check box
' (a tickable Boolean), date/time (formatted).
Imports System.Globalization

Namespace FarPoint.Win.Spread.CellType
    Public Enum DateTimeFormat
        ShortDate
        UserDefined
    End Enum

    ''' <summary>Base of every cell type: turns a value into the text shown.</summary>
    Public MustInherit Class BaseCellType
        Public Overridable Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>True when the user may type into a cell of this type.</summary>
        Friend Overridable ReadOnly Property Editable As Boolean
            Get
                Return True
            End Get
        End Property

        Public Property BackgroundImage As FarPoint.Win.Picture
    End Class

    Public Class TextCellType
        Inherits BaseCellType
        Public Property [ReadOnly] As Boolean
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean

        Friend Overrides ReadOnly Property Editable As Boolean
            Get
                Return Not [ReadOnly]
            End Get
        End Property
    End Class

    ''' <summary>A check box: the value is a Boolean and a click ticks or clears it.</summary>
    Public Class CheckBoxCellType
        Inherits BaseCellType

        Public Overrides Function Format(value As Object) As String
            Return If(IsChecked(value), "True", "False")
        End Function

        Friend Shared Function IsChecked(value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim s As String = Convert.ToString(value).Trim()
            If s = "" Then Return False
            Dim b As Boolean
            If Boolean.TryParse(s, b) Then Return b
            Dim d As Double
            If Double.TryParse(s, d) Then Return d <> 0
            Return False
        End Function

        Friend Overrides ReadOnly Property Editable As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>A date and/or time, shown in the chosen format (a string value that reads as a date is formatted too).</summary>
    Public Class DateTimeCellType
        Inherits BaseCellType
        Public Property DateTimeFormat As DateTimeFormat = DateTimeFormat.ShortDate
        Public Property UserDefinedFormat As String = ""

        Public Overrides Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim d As DateTime
            If TypeOf value Is DateTime Then
                d = CDate(value)
            ElseIf Not DateTime.TryParse(Convert.ToString(value), d) Then
                Return Convert.ToString(value)
            End If
            If DateTimeFormat = DateTimeFormat.UserDefined Then
                Return d.ToString(If(String.IsNullOrEmpty(UserDefinedFormat), "G", UserDefinedFormat))
            End If
            Return d.ToShortDateString()
        End Function
    End Class

End Namespace
