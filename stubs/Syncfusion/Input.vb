' Stand-in for the Syncfusion Windows Forms library (a paid library not available here), written
' from the program's own use of it: the value boxes. Each keeps its value and its Text in step
' (the value is read from Text, and setting the value writes Text only when it differs, so VB's
' ByRef copy-back of a property is harmless). Appearance members only store.
Imports System.ComponentModel
Imports System.Globalization

Namespace Syncfusion.Windows.Forms.Tools

    Friend Module NumberText
        ''' <summary>Reads a number as the user or the program wrote it in the current culture
        ''' ("1.234,50", "1 234,5", "1234.5" where "." is the decimal separator).</summary>
        Friend Function TryRead(text As String, ByRef result As Decimal) As Boolean
            Dim nf = CultureInfo.CurrentCulture.NumberFormat
            Dim s = If(text, "").Replace(ChrW(160), "").Replace(" ", "")
            If nf.CurrencySymbol <> "" Then s = s.Replace(nf.CurrencySymbol, "")
            If nf.NumberGroupSeparator.Trim() <> "" Then s = s.Replace(nf.NumberGroupSeparator, "")
            If nf.NumberDecimalSeparator <> "." Then s = s.Replace(".", "")
            Return Decimal.TryParse(s, NumberStyles.Number, CultureInfo.CurrentCulture, result)
        End Function

        Friend Function Read(text As String) As Decimal
            Dim d As Decimal
            TryRead(text, d)
            Return d
        End Function
    End Module

    Public Class CurrencyTextBox
        Inherits TextBoxExt

        ''' <summary>
        ''' Only stored: DecimalValue below writes the culture's "N2" text, with the culture's own
        ''' group separator and no currency symbol, whereas Syncfusion's CurrencyTextBox shows its
        ''' currency symbol and this separator.
        ''' </summary>
        Public Property CurrencyGroupSeparator As String

        Public Property DecimalValue As Decimal
            Get
                Return NumberText.Read(Text)
            End Get
            Set(value As Decimal)
                Dim s = value.ToString("N2", CultureInfo.CurrentCulture)
                If Text <> s Then Text = s
            End Set
        End Property
    End Class

    Public Class IntegerTextBox
        Inherits TextBoxExt

        Public Property ZeroColor As Color
        Public Property PositiveColor As Color
        Public Property BackGroundColor As Color

        Public Property IntegerValue As Long
            Get
                Return CLng(Math.Truncate(NumberText.Read(Text)))
            End Get
            Set(value As Long)
                Dim s = value.ToString(CultureInfo.CurrentCulture)
                If Text <> s Then Text = s
            End Set
        End Property
    End Class

    ''' <summary>A date picker that can show no date: IsNullDate shows NullString instead.</summary>
    Public Class DateTimePickerAdv
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private nullDate As Boolean
        Private savedFormat As DateTimePickerFormat
        Private savedCustom As String

        Public Property Style As Syncfusion.Windows.Forms.VisualStyle
        Public Property MetroColor As Color
        Public Property DropDownNormalColor As Color
        Public Property BorderColor As Color
        Public Property DropDownImage As Image
        Public Property CalendarSize As Size
        Public Property BorderStyle As BorderStyle
        Public Property Border3DStyle As Border3DStyle
        Public Property Culture As CultureInfo
        Public Property TabForwarding As Boolean
        ''' <summary>
        ''' Only stored and never applied to MinDate, so earlier dates are still accepted, whereas
        ''' in Syncfusion's DateTimePickerAdv MinValue bounds the date that can be chosen.
        ''' </summary>
        Public Property MinValue As Date
        Public Property EnableNullDate As Boolean
        Public Property EnableNullKeys As Boolean
        Public Property NullString As String = ""

        Public Property IsNullDate As Boolean
            Get
                Return nullDate
            End Get
            Set(value As Boolean)
                If value = nullDate Then Return
                nullDate = value
                If value Then
                    savedFormat = Format
                    savedCustom = CustomFormat
                    Format = DateTimePickerFormat.Custom
                    CustomFormat = "'" & NullString & "'"
                Else
                    CustomFormat = savedCustom
                    Format = savedFormat
                End If
            End Set
        End Property

        Public Shadows Property Value As Date
            Get
                Return MyBase.Value
            End Get
            Set(value As Date)
                IsNullDate = False
                MyBase.Value = value
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            IsNullDate = False
            MyBase.OnValueChanged(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If EnableNullKeys AndAlso (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) Then IsNullDate = True
            MyBase.OnKeyDown(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Syncfusion.WinForms.Input

    Public Class NumericTextBoxStyleInfo
        Public Property Font As Font
    End Class

    ''' <summary>A number box whose Value (Nothing when empty) follows its Text.</summary>
    Public Class SfNumericTextBox
        Inherits TextBox

        Public Property AccessibilityEnabled As Boolean
        Public Property HideTrailingZeros As Boolean
        Public Property ThemeName As String
        Public ReadOnly Property Style As New NumericTextBoxStyleInfo
        Public Property MinValue As Double = Double.MinValue
        Public Property MaxValue As Double = Double.MaxValue

        Public Property Value As Double?
            Get
                Dim d As Decimal
                If Text.Trim() = "" OrElse Not Syncfusion.Windows.Forms.Tools.NumberText.TryRead(Text, d) Then Return Nothing
                Return CDbl(d)
            End Get
            Set(value As Double?)
                If Nullable.Equals(value, Me.Value) Then Return
                Text = If(value.HasValue, value.Value.ToString(CultureInfo.CurrentCulture), "")
            End Set
        End Property

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            Dim v = Value
            If v.HasValue Then Value = Math.Min(Math.Max(v.Value, MinValue), MaxValue)
            MyBase.OnValidating(e)
        End Sub
    End Class

    Public Class SfCalendar
        Public Property ShowFooter As Boolean = True
    End Class

    ''' <summary>A date box whose Value is a Date? (Nothing, shown empty, when AllowNull).</summary>
    Public Class SfDateTimeEdit
        Inherits DateTimePicker

        Private ReadOnly ready As Boolean
        Private isNull As Boolean

        Public Sub New()
            MyBase.Format = DateTimePickerFormat.Short
            ready = True
        End Sub

        Public Property AccessibilityEnabled As Boolean
        Public Property ShowDropDown As Boolean = True
        Public Property AllowNull As Boolean
        Public ReadOnly Property MonthCalendar As New SfCalendar
        ''' <summary>Syncfusion's custom pattern; stored only.</summary>
        Public Shadows Property Format As String

        Public Shadows Event Validating As Syncfusion.WinForms.Input.Events.ValidatingEventHandler

        Public Shadows Property Value As Date?
            Get
                If isNull Then Return Nothing
                Return MyBase.Value
            End Get
            Set(value As Date?)
                If Not value.HasValue Then
                    If Not AllowNull Then Return
                    isNull = True
                    MyBase.Format = DateTimePickerFormat.Custom
                    CustomFormat = " "
                Else
                    ShowDate()
                    MyBase.Value = value.Value
                End If
            End Set
        End Property

        Private Sub ShowDate()
            If Not isNull Then Return
            isNull = False
            MyBase.Format = DateTimePickerFormat.Short
        End Sub

        Public Overrides Property Text As String
            Get
                If isNull Then Return ""
                Return MyBase.Text
            End Get
            Set(value As String)
                If Not ready Then
                    MyBase.Text = value
                ElseIf String.IsNullOrEmpty(value) Then
                    Me.Value = Nothing
                ElseIf IsDate(value) Then
                    Me.Value = CDate(value)
                End If
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            ShowDate()
            MyBase.OnValueChanged(e)
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            MyBase.OnValidating(e)
            Dim args As New Syncfusion.WinForms.Input.Events.ValidatingEventArgs(False, "")
            args.Cancel = e.Cancel
            RaiseEvent Validating(Me, args)
            e.Cancel = args.Cancel
        End Sub
    End Class

End Namespace

Namespace Syncfusion.WinForms.Input.Events

    Public Class ValidatingEventArgs
        Inherits CancelEventArgs

        Public Sub New(isError As Boolean, errorMessage As String)
            Me.IsError = isError
            Me.ErrorMessage = errorMessage
        End Sub

        Public Property IsError As Boolean
        Public Property ErrorMessage As String
    End Class

    Public Delegate Sub ValidatingEventHandler(sender As Syncfusion.WinForms.Input.SfDateTimeEdit, e As ValidatingEventArgs)

End Namespace

Namespace Syncfusion.WinForms.Core.Controls

    ''' <summary>Only here so that the program's Imports of this namespace resolve.</summary>
    Public Class NamespacePlaceholder
    End Class

End Namespace
