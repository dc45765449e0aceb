' Stand-in for the Syncfusion.WinForms editors and buttons (Syncfusion is not served by a registry here):
' SfButton (a WinForms Button), SfForm (a Form), SfDateTimeEdit (a DateTimePicker that raises ValueChanged
' with the old and new date), SfComboBox (a ComboBox that raises DropDownClosed
' and finds a value's item across numeric types) and SfDataPager (a plain
' control). Looks are plain properties; a button's Style colours and image go to the button itself.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Syncfusion.WinForms.Core.Enums
    Public Enum PopupRelativeAlignment
        Near
        Far
        AllBottom
    End Enum
End Namespace

Namespace Syncfusion.WinForms.Controls
    Public Class ButtonVisualStyle
        Private ReadOnly _owner As Button
        Public Sub New(owner As Button)
            _owner = owner
        End Sub
        Public Property BackColor As Color
            Get
                Return _owner.BackColor
            End Get
            Set(value As Color)
                _owner.BackColor = value
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _owner.ForeColor
            End Get
            Set(value As Color)
                _owner.ForeColor = value
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _owner.Image
            End Get
            Set(value As Image)
                _owner.Image = value
            End Set
        End Property
    End Class

    Public Class SfButton
        Inherits Button
        Public Sub New()
            Style = New ButtonVisualStyle(Me)
        End Sub
        Public ReadOnly Property Style As ButtonVisualStyle
        Public Property ImageMargin As Padding
        Public Property ImageSize As Size
    End Class

    Public Class TitleBarStyle
        Public Property BackColor As Color
        Public Property CloseButtonForeColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Height As Integer
        Public Property HelpButtonForeColor As Color
        Public Property IconBackColor As Color
        Public Property IconHorizontalAlignment As HorizontalAlignment
        Public Property MaximizeButtonForeColor As Color
        Public Property MinimizeButtonForeColor As Color
        Public Property TextHorizontalAlignment As HorizontalAlignment
        Public Property TextVerticalAlignment As System.Windows.Forms.VisualStyles.VerticalAlignment
    End Class

    Public Class MdiChildStyle
        Public Property IconHorizontalAlignment As HorizontalAlignment
        Public Property IconVerticalAlignment As System.Windows.Forms.VisualStyles.VerticalAlignment
    End Class

    Public Class FormStyle
        Public ReadOnly Property TitleBar As New TitleBarStyle
        Public ReadOnly Property MdiChild As New MdiChildStyle
    End Class

    Public Class SfForm
        Inherits Form
        Public ReadOnly Property Style As New FormStyle
    End Class
End Namespace

Namespace Syncfusion.WinForms.Input.Enums
    Public Enum DropDownPopupAlignment
        Left
        Right
    End Enum

    Public Enum FormatMode
        Numeric
        Currency
        Percent
    End Enum
End Namespace

Namespace Syncfusion.WinForms.Input.Events
    Public Class DateTimeValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(oldValue As DateTime?, newValue As DateTime?)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As DateTime?
        Public ReadOnly Property NewValue As DateTime?
    End Class

    Public Delegate Sub DateTimeValueChangedEventHandler(sender As Object, e As DateTimeValueChangedEventArgs)
End Namespace

Namespace Syncfusion.WinForms.Input
    Public Class SfDateTimeEdit
        Inherits DateTimePicker

        Private _last As DateTime

        Public Shadows Event ValueChanged As Events.DateTimeValueChangedEventHandler

        Public Sub New()
            _last = Value
        End Sub

        Public Property DropDownPopupAlignment As Enums.DropDownPopupAlignment

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            Dim old = _last
            _last = Value
            RaiseEvent ValueChanged(Me, New Events.DateTimeValueChangedEventArgs(old, Value))
        End Sub
    End Class
End Namespace

Namespace Syncfusion.WinForms.ListView.Enums
    Public Enum DropDownStyle
        DropDown
        DropDownList
    End Enum
End Namespace

Namespace Syncfusion.WinForms.ListView.Events
    Public Class DropDownClosedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub DropDownClosedEventHandler(sender As Object, e As DropDownClosedEventArgs)
End Namespace

Namespace Syncfusion.WinForms.ListView
    Public Class DropDownBoxStyle
        Public Property BorderColor As Color
    End Class

    Public Class TokenBoxStyle
        Public Property CloseButtonBackColor As Color
    End Class

    Public Class ComboBoxStyleInfo
        Public ReadOnly Property DropDownStyle As New DropDownBoxStyle
        Public ReadOnly Property TokenStyle As New TokenBoxStyle
    End Class

    Public Class SfComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Shadows Event DropDownClosed As Events.DropDownClosedEventHandler

        Public ReadOnly Property Style As New ComboBoxStyleInfo
        Public Property DropDownPosition As Syncfusion.WinForms.Core.Enums.PopupRelativeAlignment

        Public Shadows Property DropDownStyle As Enums.DropDownStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, Enums.DropDownStyle.DropDownList, Enums.DropDownStyle.DropDown)
            End Get
            Set(value As Enums.DropDownStyle)
                MyBase.DropDownStyle = If(value = Enums.DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        ''' <summary>As the real control, a value finds its item by value equality across numeric types (2 finds 2L).</summary>
        Public Shadows Property SelectedValue As Object
            Get
                Return MyBase.SelectedValue
            End Get
            Set(value As Object)
                For i As Integer = 0 To Items.Count - 1
                    Dim v As Object = FilterItemOnProperty(Items(i), ValueMember)
                    If IsNumber(v) AndAlso IsNumber(value) AndAlso CDec(v) = CDec(value) Then SelectedIndex = i : Return
                Next
                MyBase.SelectedValue = value
            End Set
        End Property

        Private Shared Function IsNumber(o As Object) As Boolean
            Return Convert.GetTypeCode(o) >= TypeCode.SByte AndAlso Convert.GetTypeCode(o) <= TypeCode.Decimal
        End Function

        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            MyBase.OnDropDownClosed(e)
            RaiseEvent DropDownClosed(Me, New Events.DropDownClosedEventArgs)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Syncfusion.WinForms.DataPager
    ''' <summary>Pager strip; the forms only place it, so it is a plain control.</summary>
    Public Class SfDataPager
        Inherits Control
        Public Property CanOverrideStyle As Boolean
    End Class
End Namespace
