''' <summary>
''' The 日付 column of frmMain's log. Its cells hold the date as text yyyy/MM/dd, as the database
''' keeps it, and are edited with a date picker.
''' </summary>
Public Class CalendarColumn
    Inherits DataGridViewColumn

    Public Sub New()
        MyBase.New(New CalendarCell())
    End Sub

End Class

Public Class CalendarCell
    Inherits DataGridViewTextBoxCell

    ''' <summary>
    ''' The picker opens on the cell's date, or on today when the cell holds none. The text box
    ''' cell's own InitializeEditingControl is not called: it puts a text box in the picker's place.
    ''' </summary>
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        Dim ctl As CalendarEditingControl = CType(DataGridView.EditingControl, CalendarEditingControl)
        ctl.EditingControlDataGridView = Nothing
        ctl.ApplyCellStyleToEditingControl(dataGridViewCellStyle)
        If IsDate(Me.Value) Then
            ctl.Value = CDate(Me.Value)
        Else
            ctl.Value = Date.Today
        End If
        ctl.EditingControlValueChanged = False
        ctl.EditingControlDataGridView = DataGridView
    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(CalendarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            Return GetType(String)
        End Get
    End Property

End Class

Public Class CalendarEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    Private mdgvGrid As DataGridView
    Private mbleValueChanged As Boolean
    Private mintRowIndex As Integer

    Public Sub New()
        Me.Format = DateTimePickerFormat.Short
    End Sub

    ''' <summary>
    ''' The picked date as the cell stores it: yyyy/MM/dd whatever the culture.
    ''' </summary>
    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            Return Me.Value.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
        End Get
        Set(ByVal value As Object)
            If IsDate(value) Then
                Me.Value = CDate(value)
            End If
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return EditingControlFormattedValue
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Me.Font = dataGridViewCellStyle.Font
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return mintRowIndex
        End Get
        Set(ByVal value As Integer)
            mintRowIndex = value
        End Set
    End Property

    ''' <summary>
    ''' The picker keeps the keys that move within the date; the grid gets the others.
    ''' </summary>
    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Down, Keys.Right, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                Return True
            Case Else
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return mdgvGrid
        End Get
        Set(ByVal value As DataGridView)
            mdgvGrid = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return mbleValueChanged
        End Get
        Set(ByVal value As Boolean)
            mbleValueChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    ''' <summary>
    ''' A picked date marks the cell dirty, so the grid takes it into the cell.
    ''' </summary>
    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        mbleValueChanged = True
        If Not mdgvGrid Is Nothing Then
            mdgvGrid.NotifyCurrentCellDirty(True)
        End If
        MyBase.OnValueChanged(eventargs)
    End Sub

End Class
