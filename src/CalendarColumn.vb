Imports System.Windows.Forms.DataGridView

''' <summary>
''' Grid column whose cells hold dates; the constructor hands a CalendarCell to the base class as
''' the template the grid clones for each new cell in this column.
''' </summary>
Public Class CellCalendar
    Inherits DataGridViewColumn
    Public Sub New()
        MyBase.New(New CalendarCell())
    End Sub
    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)

            ' Nothing passes straight through; any other template is checked against CalendarCell
            ' and rejected with InvalidCastException before it reaches the base setter.
            If (value IsNot Nothing) _
            AndAlso Not value.GetType().IsAssignableFrom(GetType(CalendarCell)) Then
                Throw New InvalidCastException("Must be a CalendarCell")
            End If

            MyBase.CellTemplate = value

        End Set
    End Property
End Class

''' <summary>
''' Text-box cell typed as Date that edits through CalendarEditingControl and shows its value in the
''' dd/MM/yyyy format set on its style.
''' </summary>
Public Class CalendarCell

    Inherits DataGridViewTextBoxCell
    Public Sub New()

        Me.Style.Format = "dd/MM/yyyy"

    End Sub

    ''' <summary>
    ''' The grid creates and hosts the control named by EditType before this runs, so EditingControl
    ''' is used as a CalendarEditingControl; an empty cell starts the picker at the current time,
    ''' any other cell at its stored value.
    ''' </summary>
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        Dim ctl As CalendarEditingControl
        ctl = DataGridView.EditingControl
        If Me.Value Is Nothing Then
            ctl.Value = DefaultNewRowValue
        Else
            ctl.Value = Me.Value
        End If
    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(CalendarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            Return GetType(Date)
        End Get
    End Property

    ''' <summary>
    ''' Evaluated on each read, so each new row gets the time of that read rather than a fixed date.
    ''' </summary>
    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            Return DateTime.Now
        End Get
    End Property

End Class

''' <summary>
''' DateTimePicker hosted by the grid; the row, grid and changed flag that the grid assigns through
''' the interface are kept in the private fields below.
''' </summary>
Class CalendarEditingControl

    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    Private dataGridViewControl As DataGridView

    Private valueIsChanged As Boolean = False

    Private rowIndexNum As Integer
    Public Sub New()

        Format = DateTimePickerFormat.Custom
        CustomFormat = "dd/MM/yyyy"
    End Sub

    Public Property EditingControlFormattedValue() As Object _
    Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' Short date string of the current culture, which may differ from the dd/MM/yyyy
            ' display format.
            Return Value.ToShortDateString()
        End Get
        Set(ByVal value As Object)

            ' Text that fails to parse, or a value that is not a string, falls back to the current
            ' time instead of raising an error.
            Try
                Me.Value = DateTime.Parse(CType(value, String))
            Catch

                Me.Value = DateTime.Now
            End Try
        End Set
    End Property


    Public Function GetEditingControlFormattedValue(ByVal context As  _
    DataGridViewDataErrorContexts) As Object _
    Implements IDataGridViewEditingControl.GetEditingControlFormattedValue

        Return Value.ToShortDateString()
    End Function


    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As _
    DataGridViewCellStyle) Implements  _
    IDataGridViewEditingControl.ApplyCellStyleToEditingControl

        Me.Font = dataGridViewCellStyle.Font
        CalendarForeColor = dataGridViewCellStyle.ForeColor
        CalendarMonthBackground = dataGridViewCellStyle.BackColor
    End Sub


    Public Property EditingControlRowIndex() As Integer _
    Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal value As Integer)
            rowIndexNum = value
        End Set
    End Property


    Public Function EditingControlWantsInputKey(ByVal key As _
    Keys, ByVal dataGridViewWantsInputKey As Boolean) As  _
    Boolean Implements _
    IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Modifiers are masked off, so Shift+Left still counts as Left; navigation keys stay in
        ' the picker, and any other key goes to the picker only when the grid does not claim it,
        ' e.g. Tab with the grid wanting it returns False.
        Select Case key And Keys.KeyCode
            Case _
                Keys.Left, Keys.Up, Keys.Right, Keys.Down, _
                Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                Return True
            Case Else
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll _
    As Boolean) Implements _
    IDataGridViewEditingControl.PrepareEditingControlForEdit

    End Sub


    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean _
    Implements  _
    IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView _
    Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGridViewControl
        End Get
        Set(ByVal value As DataGridView)
            dataGridViewControl = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean _
    Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valueIsChanged
        End Get
        Set(ByVal value As Boolean)
            valueIsChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor _
    Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    ''' <summary>
    ''' Marks the edit dirty so the grid commits the new date when editing ends; the grid reference
    ''' must already be assigned when a value change arrives.
    ''' </summary>
    Protected Overrides Sub OnValueChanged(ByVal eventargs As  _
    EventArgs)
        valueIsChanged = True
        Me.EditingControlDataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub
End Class
