' Fills nine food grids from paired name and calorie arrays when the form loads, then keeps a
' calorie-intake total current as the user ticks rows, types quantities or enters extra calories.
' Loading runs with bleLoadMode False, so the dirty-state and value-changed handlers ignore the
' programmatic filling; setting it True at the end switches them on. A tick in column 1 is
' committed at once so CellValueChanged fires. A change in column 1 or 3 of any grid then calls
' subSessyuCalKeisan, which re-sums every grid. A single KeyPress filter, held through the shared
' field _EditingControl, keeps column 3 to digits: it is attached when editing starts and removed
' when editing ends.
Partial Public Class frmDalneria
    Inherits System.Windows.Forms.Form

    '========================================================
    '                                    定数・型宣言
    '========================================================

    '------------------------------------------------------------
    ' 定数定義
    '------------------------------------------------------------

    '------------------------------------------------------------
    ' 変数定義
    '------------------------------------------------------------

    '========================================================
    '                                    ロード
    '========================================================
    Private Sub frmDalneria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception while filling jumps to ErrorHandle, which reports it and leaves through
        ' ExitHandle. bleLoadMode then stays False, so the grid handlers that check it do nothing.
        On Error GoTo ErrorHandle
        ' Stops CurrentCellDirtyStateChanged and CellValueChanged from committing or recalculating
        ' while the cells below are filled in code.
        bleLoadMode = False

        '------------------------------------------------------------
        '   主食（白）
        '------------------------------------------------------------
        For i As Integer = 0 To m_strGohan1Name.Length - 1
            ' The row count grows by one per element, so the new row is always the last one.
            ' m_intgohan1 is indexed in step with m_strGohan1Name, so it must have at least as
            ' many elements, or the error handler is reached.
            dgGohan1.RowCount = i + 1
            ' Column 0 holds the number that subSessyuCalKeisan multiplies by the quantity when
            ' the row is ticked.
            dgGohan1(0, dgGohan1.RowCount - 1).Value = m_intgohan1(i)
            ' A name containing ▼ marks a row that cannot be ticked or given a quantity. Columns 1
            ' and 3 become read-only, and the row is tinted both normally and when selected, so it
            ' stays visibly different.
            If m_strGohan1Name(i).IndexOf("▼") >= 0 Then
                dgGohan1(1, dgGohan1.RowCount - 1).ReadOnly = True
                dgGohan1(3, dgGohan1.RowCount - 1).ReadOnly = True
                dgGohan1.Rows(dgGohan1.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                dgGohan1.Rows(dgGohan1.RowCount - 1).DefaultCellStyle.SelectionBackColor = Color.Aquamarine
            End If
            ' Column 2 shows the name text itself, ▼ included.
            dgGohan1(2, dgGohan1.RowCount - 1).Value = m_strGohan1Name(i)
        Next

        '------------------------------------------------------------
        '   主食（黒）
        '------------------------------------------------------------
        For i As Integer = 0 To m_strGohan2Name.Length - 1
            ' Same filling and ▼ locking as above, for dgGohan2 from m_strGohan2Name and
            ' m_intgohan2.
            dgGohan2.RowCount = i + 1
            dgGohan2(0, dgGohan2.RowCount - 1).Value = m_intgohan2(i)
            If m_strGohan2Name(i).IndexOf("▼") >= 0 Then
                dgGohan2(1, dgGohan2.RowCount - 1).ReadOnly = True
                dgGohan2(3, dgGohan2.RowCount - 1).ReadOnly = True
                dgGohan2.Rows(dgGohan2.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                dgGohan2.Rows(dgGohan2.RowCount - 1).DefaultCellStyle.SelectionBackColor = Color.Aquamarine
            End If
            dgGohan2(2, dgGohan2.RowCount - 1).Value = m_strGohan2Name(i)
        Next

        '==============================================================================
        '   主食（白）
        '==============================================================================
        For i As Integer = 0 To m_strSusi1.Length - 1
            ' dgSusi1 is filled from m_strSusi1 and m_intSusi1 in the same way, with ▼ rows locked
            ' in columns 1 and 3.
            dgSusi1.RowCount = i + 1
            dgSusi1(0, dgSusi1.RowCount - 1).Value = m_intSusi1(i)
            If m_strSusi1(i).IndexOf("▼") >= 0 Then
                dgSusi1(1, dgSusi1.RowCount - 1).ReadOnly = True
                dgSusi1(3, dgSusi1.RowCount - 1).ReadOnly = True
                dgSusi1.Rows(dgSusi1.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                dgSusi1.Rows(dgSusi1.RowCount - 1).DefaultCellStyle.SelectionBackColor = Color.Aquamarine
            End If
            dgSusi1(2, dgSusi1.RowCount - 1).Value = m_strSusi1(i)
        Next

        '==============================================================================
        '   主食（黒）
        '==============================================================================
        For i As Integer = 0 To m_strSusi2.Length - 1
            ' dgSusi2 is filled from m_strSusi2 and m_intSusi2 in the same way.
            dgSusi2.RowCount = i + 1
            dgSusi2(0, dgSusi2.RowCount - 1).Value = m_intSusi2(i)
            If m_strSusi2(i).IndexOf("▼") >= 0 Then
                dgSusi2(1, dgSusi2.RowCount - 1).ReadOnly = True
                dgSusi2(3, dgSusi2.RowCount - 1).ReadOnly = True
                dgSusi2.Rows(dgSusi2.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                dgSusi2.Rows(dgSusi2.RowCount - 1).DefaultCellStyle.SelectionBackColor = Color.Aquamarine
            End If
            dgSusi2(2, dgSusi2.RowCount - 1).Value = m_strSusi2(i)
        Next

        '------------------------------------------------------------
        '   おかず
        '------------------------------------------------------------
        For i As Integer = 0 To m_strOkazuName.Length - 1
            ' dgOkazu is filled from m_strOkazuName and m_intOkazu in the same way.
            dgOkazu.RowCount = i + 1
            dgOkazu(0, dgOkazu.RowCount - 1).Value = m_intOkazu(i)
            If m_strOkazuName(i).IndexOf("▼") >= 0 Then
                dgOkazu(1, dgOkazu.RowCount - 1).ReadOnly = True
                dgOkazu(3, dgOkazu.RowCount - 1).ReadOnly = True
                dgOkazu.Rows(dgOkazu.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                dgOkazu.Rows(dgOkazu.RowCount - 1).DefaultCellStyle.SelectionBackColor = Color.Aquamarine
            End If
            dgOkazu(2, dgOkazu.RowCount - 1).Value = m_strOkazuName(i)
        Next
        '------------------------------------------------------------
        '   麺
        '------------------------------------------------------------
        For i As Integer = 0 To m_strMen.Length - 1
            ' dgMen is filled from m_strMen and m_intMen in the same way.
            dgMen.RowCount = i + 1
            dgMen(0, dgMen.RowCount - 1).Value = m_intMen(i)
            If m_strMen(i).IndexOf("▼") >= 0 Then
                dgMen(1, dgMen.RowCount - 1).ReadOnly = True
                dgMen(3, dgMen.RowCount - 1).ReadOnly = True
                dgMen.Rows(dgMen.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                dgMen.Rows(dgMen.RowCount - 1).DefaultCellStyle.SelectionBackColor = Color.Aquamarine
            End If
            dgMen(2, dgMen.RowCount - 1).Value = m_strMen(i)
        Next
        '------------------------------------------------------------
        '   パン類
        '------------------------------------------------------------
        For i As Integer = 0 To m_strPan.Length - 1
            ' dgPan is filled from m_strPan and m_intPan in the same way.
            dgPan.RowCount = i + 1
            dgPan(0, dgPan.RowCount - 1).Value = m_intPan(i)
            If m_strPan(i).IndexOf("▼") >= 0 Then
                dgPan(1, dgPan.RowCount - 1).ReadOnly = True
                dgPan(3, dgPan.RowCount - 1).ReadOnly = True
                dgPan.Rows(dgPan.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                dgPan.Rows(dgPan.RowCount - 1).DefaultCellStyle.SelectionBackColor = Color.Aquamarine
            End If
            dgPan(2, dgPan.RowCount - 1).Value = m_strPan(i)
        Next
        '------------------------------------------------------------
        '   果物
        '------------------------------------------------------------
        For i As Integer = 0 To m_strKudamono.Length - 1
            ' dgKudamono is filled from m_strKudamono and m_intKudamono in the same way.
            dgKudamono.RowCount = i + 1
            dgKudamono(0, dgKudamono.RowCount - 1).Value = m_intKudamono(i)
            If m_strKudamono(i).IndexOf("▼") >= 0 Then
                dgKudamono(1, dgKudamono.RowCount - 1).ReadOnly = True
                dgKudamono(3, dgKudamono.RowCount - 1).ReadOnly = True
                dgKudamono.Rows(dgKudamono.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                dgKudamono.Rows(dgKudamono.RowCount - 1).DefaultCellStyle.SelectionBackColor = Color.Aquamarine
            End If
            dgKudamono(2, dgKudamono.RowCount - 1).Value = m_strKudamono(i)
        Next
        '------------------------------------------------------------
        '   飲み物
        '------------------------------------------------------------
        For i As Integer = 0 To m_strNomimono.Length - 1
            ' dgNomimono is filled from m_strNomimono and m_intNomimono in the same way.
            dgNomimono.RowCount = i + 1
            dgNomimono(0, dgNomimono.RowCount - 1).Value = m_intNomimono(i)
            If m_strNomimono(i).IndexOf("▼") >= 0 Then
                dgNomimono(1, dgNomimono.RowCount - 1).ReadOnly = True
                dgNomimono(3, dgNomimono.RowCount - 1).ReadOnly = True
                dgNomimono.Rows(dgNomimono.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                dgNomimono.Rows(dgNomimono.RowCount - 1).DefaultCellStyle.SelectionBackColor = Color.Aquamarine
            End If
            dgNomimono(2, dgNomimono.RowCount - 1).Value = m_strNomimono(i)
        Next

        ' Only from here do the edit handlers react, so a tick or a quantity change now triggers a
        ' recalculation.
        bleLoadMode = True

ExitHandle:
        ' Errors on the exit path are ignored so that Exit Sub is always reached.
        On Error Resume Next
        Exit Sub

ErrorHandle:
        ' Reports the failure through gsubADOErrMessage. Resume then clears the error state and
        ' continues at ExitHandle.
        gsubADOErrMessage("メタボリックバスター", "")
        Resume ExitHandle

    End Sub

    ''' <summary>
    ''' Pairs with the EditingControlShowing handlers. The DataGridView reuses its editing text box,
    ''' so the digit filter must come off when editing ends. Otherwise it would stay on when the
    ''' same control later edits another column, or be added a second time on the next edit.
    ''' RemoveHandler on a handler that was never added has no effect, so edits in other text
    ''' columns are cleaned up harmlessly.
    ''' </summary>
    Private Sub dgGohan1_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGohan1.CellEndEdit
        If Not (_EditingControl Is Nothing) Then
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
            _EditingControl = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Same detaching for dgGohan2. _EditingControl is shared by all nine grids and holds only the
    ''' control from the most recent edit.
    ''' </summary>
    Private Sub dgGohan2_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGohan2.CellEndEdit
        If Not (_EditingControl Is Nothing) Then
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
            _EditingControl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same detaching for dgSusi1.
    ''' </summary>
    Private Sub dgSusi1_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSusi1.CellEndEdit
        If Not (_EditingControl Is Nothing) Then
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
            _EditingControl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same detaching for dgSusi2.
    ''' </summary>
    Private Sub dgSusi2_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSusi2.CellEndEdit
        If Not (_EditingControl Is Nothing) Then
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
            _EditingControl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same detaching for dgKudamono.
    ''' </summary>
    Private Sub dgKudamono_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgKudamono.CellEndEdit
        If Not (_EditingControl Is Nothing) Then
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
            _EditingControl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same detaching for dgMen.
    ''' </summary>
    Private Sub dgMen_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMen.CellEndEdit
        If Not (_EditingControl Is Nothing) Then
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
            _EditingControl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same detaching for dgNomimono.
    ''' </summary>
    Private Sub dgNomimono_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgNomimono.CellEndEdit
        If Not (_EditingControl Is Nothing) Then
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
            _EditingControl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same detaching for dgOkazu.
    ''' </summary>
    Private Sub dgOkazu_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOkazu.CellEndEdit
        If Not (_EditingControl Is Nothing) Then
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
            _EditingControl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same detaching for dgPan.
    ''' </summary>
    Private Sub dgPan_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPan.CellEndEdit
        If Not (_EditingControl Is Nothing) Then
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
            _EditingControl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs each time a cell enters edit mode. TryCast gives Nothing when the editing control is
    ''' not a text box. The filter is attached only when the current cell is in column 3, the
    ''' quantity column, but the control is stored either way so CellEndEdit can clear it.
    ''' </summary>
    Private Sub dgGohan1_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgGohan1.EditingControlShowing
        _EditingControl = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If (_EditingControl IsNot Nothing) And (dgGohan1.CurrentCellAddress.X = 3) Then
            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Same attaching rule for dgGohan2, column 3 only.
    ''' </summary>
    Private Sub dgGohan2_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgGohan2.EditingControlShowing
        _EditingControl = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If (_EditingControl IsNot Nothing) And (dgGohan2.CurrentCellAddress.X = 3) Then
            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Same attaching rule for dgSusi1.
    ''' </summary>
    Private Sub dgSusi1_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgSusi1.EditingControlShowing
        _EditingControl = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If (_EditingControl IsNot Nothing) And (dgSusi1.CurrentCellAddress.X = 3) Then
            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Same attaching rule for dgSusi2.
    ''' </summary>
    Private Sub dgSusi2_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgSusi2.EditingControlShowing
        _EditingControl = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If (_EditingControl IsNot Nothing) And (dgSusi2.CurrentCellAddress.X = 3) Then
            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Same attaching rule for dgKudamono.
    ''' </summary>
    Private Sub dgKudamono_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgKudamono.EditingControlShowing
        _EditingControl = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If (_EditingControl IsNot Nothing) And (dgKudamono.CurrentCellAddress.X = 3) Then
            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Same attaching rule for dgMen.
    ''' </summary>
    Private Sub dgMen_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMen.EditingControlShowing
        _EditingControl = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If (_EditingControl IsNot Nothing) And (dgMen.CurrentCellAddress.X = 3) Then
            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Same attaching rule for dgNomimono.
    ''' </summary>
    Private Sub dgNomimono_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgNomimono.EditingControlShowing
        _EditingControl = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If (_EditingControl IsNot Nothing) And (dgNomimono.CurrentCellAddress.X = 3) Then
            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
        End If
    End Sub
    ''' <summary>
    ''' Same attaching rule for dgOkazu.
    ''' </summary>
    Private Sub dgOkazu_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgOkazu.EditingControlShowing
        _EditingControl = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If (_EditingControl IsNot Nothing) And (dgOkazu.CurrentCellAddress.X = 3) Then

            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
        End If
    End Sub
    ''' <summary>
    ''' Same attaching rule for dgPan.
    ''' </summary>
    Private Sub dgPan_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgPan.EditingControlShowing
        _EditingControl = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If (_EditingControl IsNot Nothing) And (dgPan.CurrentCellAddress.X = 3) Then

            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Shared filter for quantity cells. Backspace passes, and every other character outside 0 to 9
    ''' is swallowed by setting Handled, so typing "2a" leaves "2". Minus signs and decimal points
    ''' are rejected too, so typed quantities are non-negative whole numbers.
    ''' </summary>
    Private Sub _EditingControl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If e.KeyChar = ControlChars.Back Then
            Exit Sub
        ElseIf e.KeyChar < "0"c Or e.KeyChar > "9"c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Column 1 is the tick box. A click only marks the cell dirty, and the value would otherwise
    ''' not be committed until the cell loses focus. Committing at once raises CellValueChanged
    ''' immediately, so the total follows each tick. This is skipped during loading.
    ''' </summary>
    Private Sub dgGohan1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgGohan1.CurrentCellDirtyStateChanged
        If bleLoadMode = True Then
            If dgGohan1.CurrentCellAddress.X = 1 AndAlso dgGohan1.IsCurrentCellDirty Then
                dgGohan1.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same immediate commit of column 1 for dgGohan2.
    ''' </summary>
    Private Sub dgGohan2_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgGohan2.CurrentCellDirtyStateChanged
        If bleLoadMode = True Then
            If dgGohan2.CurrentCellAddress.X = 1 AndAlso dgGohan2.IsCurrentCellDirty Then
                dgGohan2.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same immediate commit of column 1 for dgSusi1.
    ''' </summary>
    Private Sub dgSusi1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgSusi1.CurrentCellDirtyStateChanged
        If bleLoadMode = True Then
            If dgSusi1.CurrentCellAddress.X = 1 AndAlso dgSusi1.IsCurrentCellDirty Then
                dgSusi1.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same immediate commit of column 1 for dgSusi2.
    ''' </summary>
    Private Sub dgSusi2_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgSusi2.CurrentCellDirtyStateChanged
        If bleLoadMode = True Then
            If dgSusi2.CurrentCellAddress.X = 1 AndAlso dgSusi2.IsCurrentCellDirty Then
                dgSusi2.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same immediate commit of column 1 for dgOkazu.
    ''' </summary>
    Private Sub dgOkazu_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgOkazu.CurrentCellDirtyStateChanged
        If bleLoadMode = True Then
            If dgOkazu.CurrentCellAddress.X = 1 AndAlso dgOkazu.IsCurrentCellDirty Then
                dgOkazu.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same immediate commit of column 1 for dgMen.
    ''' </summary>
    Private Sub dgMen_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMen.CurrentCellDirtyStateChanged
        If bleLoadMode = True Then
            If dgMen.CurrentCellAddress.X = 1 AndAlso dgMen.IsCurrentCellDirty Then
                dgMen.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same immediate commit of column 1 for dgPan.
    ''' </summary>
    Private Sub dgPan_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPan.CurrentCellDirtyStateChanged
        If bleLoadMode = True Then
            If dgPan.CurrentCellAddress.X = 1 AndAlso dgPan.IsCurrentCellDirty Then
                dgPan.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same immediate commit of column 1 for dgKudamono.
    ''' </summary>
    Private Sub dgKudamono_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgKudamono.CurrentCellDirtyStateChanged
        If bleLoadMode = True Then
            If dgKudamono.CurrentCellAddress.X = 1 AndAlso dgKudamono.IsCurrentCellDirty Then
                dgKudamono.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same immediate commit of column 1 for dgNomimono.
    ''' </summary>
    Private Sub dgNomimono_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgNomimono.CurrentCellDirtyStateChanged
        If bleLoadMode = True Then
            If dgNomimono.CurrentCellAddress.X = 1 AndAlso dgNomimono.IsCurrentCellDirty Then
                dgNomimono.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all nine grids. Column 1 changes arrive at once through the dirty-state
    ''' commit, while column 3 changes arrive when the edit ends. Changes in other columns, such as
    ''' the name in column 2, do not trigger a recalculation.
    ''' </summary>
    Private Sub dgGohan1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGohan1.CellValueChanged, dgGohan2.CellValueChanged, dgOkazu.CellValueChanged, dgMen.CellValueChanged, dgPan.CellValueChanged, dgKudamono.CellValueChanged, dgNomimono.CellValueChanged, dgSusi2.CellValueChanged, dgSusi1.CellValueChanged
        If bleLoadMode = True Then
            If e.ColumnIndex = 1 Or e.ColumnIndex = 3 Then
                ' On failure only a warning is shown, and the previous total text stays on screen.
                If subSessyuCalKeisan() = False Then
                    MsgBox("摂取カロリーの計算に失敗しました。", MsgBoxStyle.Exclamation, "シーナ君")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accepts only digits and backspace; for example, "-" or "." is blocked, so extra calories are
    ''' entered as a non-negative whole number.
    ''' </summary>
    Private Sub txtCalKei_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCalKei.KeyPress
        If ((e.KeyChar < "0"c) Or (e.KeyChar > "9"c)) And (e.KeyChar <> vbBack) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The weight box accepts digits, backspace and the dot, and suppresses every other key. The
    ''' weight is not read by the code here.
    ''' </summary>
    Private Sub txtWeight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeight.KeyPress
        If (e.KeyChar = vbBack) Or (e.KeyChar = "."c) Then
            Exit Sub
        ElseIf (e.KeyChar < "0"c) Or (e.KeyChar > "9"c) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Validates the extra-calorie text and recalculates every time the box loses focus.
    ''' </summary>
    Private Sub txtCalKei_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCalKei.LostFocus
        Dim lngCalKei As Long
        ' Empty text skips the check and still recalculates, adding nothing to the total.
        If txtCalKei.Text <> "" Then
            lngCalKei = 0
            ' Text made only of digits can still exceed the Long range, for example twenty nines.
            ' TryParse then fails, focus goes back to the box, and the total is not recalculated.
            If Long.TryParse(txtCalKei.Text, lngCalKei) = False Then
                MsgBox("数値を入力して下さい。", MsgBoxStyle.Exclamation, "シーナ君")
                txtCalKei.Focus()
                Return
            End If
        End If

        ' Recomputes from all grids rather than adding the text to the old total, so replacing an
        ' earlier value does not count it twice.
        If subSessyuCalKeisan() = False Then
            MsgBox("摂取カロリーの計算に失敗しました。", MsgBoxStyle.Exclamation, "シーナ君")
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' 摂取カロリーの計算: over the ticked rows of the nine food grids, calories (column 0) times the
    ''' quantity (column 3, one when empty), plus the calories typed in txtCalKei. The total is kept in
    ''' lngSessyuCal and shown in txtSesyuCal. Returns False when it could not be computed.
    ''' </summary>
    Private Function subSessyuCalKeisan() As Boolean
        ' Any conversion or overflow error jumps to errRtn, which returns False. lngSessyuCal then
        ' holds a partial sum, and txtSesyuCal is not updated.
        On Error GoTo errRtn

        Dim lngSuryou As Long

        ' Reset so that each call sums from scratch instead of adding to the previous result.
        lngSessyuCal = 0
        ' Every row of every grid is visited on each call; the order of the grids does not affect
        ' the sum.
        For Each dg As DataGridView In New DataGridView() {dgGohan1, dgGohan2, dgSusi1, dgSusi2, dgOkazu, dgMen, dgPan, dgKudamono, dgNomimono}
            For iLoop As Integer = 0 To dg.RowCount - 1
                ' A row counts only when its column 1 value equals True. ▼ rows have column 1
                ' read-only, so the user cannot tick them.
                If dg(1, iLoop).Value = True Then
                    ' Concatenating with "" turns a Nothing value into an empty string, so a blank
                    ' quantity does not raise an error.
                    If Trim(dg(3, iLoop).Value & "") = "" Then
                        ' A blank quantity counts as one portion.
                        lngSuryou = 1
                    Else
                        ' A quantity of 0 is allowed and makes the row add nothing.
                        lngSuryou = CLng(dg(3, iLoop).Value)
                    End If
                    ' Example: a ticked row with 250 in column 0 and quantity 2 adds 500, and a
                    ' ticked row with 150 and a blank quantity adds 150.
                    lngSessyuCal = lngSessyuCal + CLng(dg(0, iLoop).Value) * lngSuryou
                End If
            Next
        Next
        ' Continuing the example, with txtCalKei holding 100, the total becomes 750.
        If Trim(txtCalKei.Text) <> "" Then
            lngSessyuCal = lngSessyuCal + CLng(txtCalKei.Text)
        End If
        ' The Long is converted to text implicitly for display.
        txtSesyuCal.Text = lngSessyuCal

        Return True

' Reached only through On Error, when any step above fails.
errRtn:
        Return False
    End Function

End Class
