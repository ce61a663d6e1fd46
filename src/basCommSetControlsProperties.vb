' Helpers that restyle WinForms input controls: pink or white backgrounds, a greyed locked state
' and its reverse, and focus. They also send Win32 messages to open a combo box list or find a
' list box item. Each Object-based helper detects the control type by splitting its ToString on
' commas. Only the first piece holds the full type name, as in "System.Windows.Forms.TextBox,
' Text: abc". A control of any other or derived type therefore matches no case and is left
' unchanged.
Option Explicit On
Imports System.Runtime.InteropServices
Module basCommSetControlsProperties

    ''' <summary>
    ''' The ANSI alias with AnsiBStr marshalling passes lParam as a pointer to an ANSI string for
    ''' LB_FINDSTRING. Callers pass the window handle as Handle.ToInt32. Callers pass &amp;HFFFFS as
    ''' wParam, which is -1 as a Short.
    ''' </summary>
    Private Declare Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Short, ByVal wParam As Short, <MarshalAs(UnmanagedType.AnsiBStr)> ByVal lParam As String) As Integer

    Private Const LB_FINDSTRING As Short = &H18F
    Private Const CB_SHOWDROPDOWN As Short = &H14F
    Private Const CB_FINDSTRING As Short = &H14C

    Private Const LVM_FIRST As Int16 = &H1000
    Private Const LVM_SETTEXTBKCOLOR = (LVM_FIRST + 38)

    ''' <summary>
    ''' The parameter is late-bound, so the object needs Text, ReadOnly and SelectAll members. Text
    ''' is selected only when it is non-empty and the box is editable.
    ''' </summary>
    Public Sub gsubTextHighLight(ByRef txtObject As Object)

        With txtObject
            If (Len(.Text) > 0 And .ReadOnly = False) Then  '値が入っている且つ読取専用ではない 
                '全部選択
                .SelectAll()
            End If
        End With

        Exit Sub
    End Sub

    Public Sub gsubSetBackColorRed(ByRef objControl As Object)
        Dim i As Integer
        Dim strArr() As String

        ' A limit of -1 keeps every piece. Later pieces start with a space, so they never equal a
        ' type name.
        strArr = Split(objControl.ToString, ",", -1, CompareMethod.Text)

        For i = 0 To strArr.Length - 1

            Select Case strArr(i)
                Case "System.Windows.Forms.TextBox"
                    CType(objControl, TextBox).BackColor = Color.Pink
                Case "System.Windows.Forms.MaskedTextBox"
                    CType(objControl, MaskedTextBox).BackColor = Color.Pink
                Case "System.Windows.Forms.CheckBox"
                    CType(objControl, CheckBox).BackColor = Color.Pink
                Case "System.Windows.Forms.ComboBox"
                    CType(objControl, ComboBox).BackColor = Color.Pink
                Case "System.Windows.Forms.DataGridView"
                    CType(objControl, DataGridView).BackColor = Color.Pink
            End Select

        Next i

    End Sub

    Public Sub gsubSetBackColorWhite(ByRef objControl As Object)
        Dim i As Integer
        Dim strArr() As String

        strArr = Split(objControl.ToString, ",", -1, CompareMethod.Text)

        For i = 0 To strArr.Length - 1

            Select Case strArr(i)
                Case "System.Windows.Forms.TextBox"
                    CType(objControl, TextBox).BackColor = Color.White
                Case "System.Windows.Forms.MaskedTextBox"
                    CType(objControl, MaskedTextBox).BackColor = Color.White
                Case "System.Windows.Forms.CheckBox"
                    CType(objControl, CheckBox).BackColor = Color.White
                Case "System.Windows.Forms.ComboBox"
                    CType(objControl, ComboBox).BackColor = Color.White
                Case "System.Windows.Forms.DataGridView"
                    CType(objControl, DataGridView).BackColor = Color.White
            End Select

        Next i

    End Sub

    ''' <summary>
    ''' Text and masked boxes stay enabled but become read-only. Check boxes, combo boxes and grids
    ''' are disabled instead. Every matched control is greyed and removed from the tab order.
    ''' </summary>
    Public Sub gsubSetControlInvalid(ByRef objControl As Object)
        Dim i As Integer
        Dim strArr() As String

        strArr = Split(objControl.ToString, ",", -1, CompareMethod.Text)

        For i = 0 To strArr.Length - 1

            Select Case strArr(i)
                Case "System.Windows.Forms.TextBox"
                    With CType(objControl, TextBox)
                        .BackColor = Color.LightGray
                        .ReadOnly = True
                        .TabStop = False
                    End With
                Case "System.Windows.Forms.MaskedTextBox"
                    With CType(objControl, MaskedTextBox)
                        .BackColor = Color.LightGray
                        .ReadOnly = True
                        .TabStop = False
                    End With
                Case "System.Windows.Forms.CheckBox"
                    With CType(objControl, CheckBox)
                        .BackColor = Color.LightGray
                        .Enabled = False
                        .TabStop = False
                    End With
                Case "System.Windows.Forms.ComboBox"
                    With CType(objControl, ComboBox)
                        .BackColor = Color.LightGray
                        .Enabled = False
                        .TabStop = False
                    End With
                Case "System.Windows.Forms.DataGridView"
                    With CType(objControl, DataGridView)
                        .BackColor = Color.LightGray
                        .Enabled = False
                        .TabStop = False
                    End With
            End Select

        Next i

    End Sub

    ''' <summary>
    ''' Reverses the locked state and restores a white background and tab stop. For a grid, this
    ''' also clears ReadOnly, which the locked state never sets.
    ''' </summary>
    Public Sub gsubSetControlValid(ByRef objControl As Object)
        Dim i As Integer
        Dim strArr() As String

        strArr = Split(objControl.ToString, ",", -1, CompareMethod.Text)

        For i = 0 To strArr.Length - 1

            Select Case strArr(i)
                Case "System.Windows.Forms.TextBox"
                    With CType(objControl, TextBox)
                        .BackColor = Color.White
                        .ReadOnly = False
                        .TabStop = True
                    End With
                Case "System.Windows.Forms.MaskedTextBox"
                    With CType(objControl, MaskedTextBox)
                        .BackColor = Color.White
                        .ReadOnly = False
                        .TabStop = True
                    End With
                Case "System.Windows.Forms.CheckBox"
                    With CType(objControl, CheckBox)
                        .BackColor = Color.White
                        .Enabled = True
                        .TabStop = True
                    End With
                Case "System.Windows.Forms.ComboBox"
                    With CType(objControl, ComboBox)
                        .BackColor = Color.White
                        .Enabled = True
                        .TabStop = True
                    End With
                Case "System.Windows.Forms.DataGridView"
                    With CType(objControl, DataGridView)
                        .BackColor = Color.White
                        .ReadOnly = False
                        .Enabled = True
                        .TabStop = True
                    End With
            End Select

        Next i

    End Sub

    ''' <summary>
    ''' Focus is given only to the five listed types. Other controls are ignored.
    ''' </summary>
    Public Sub gsubSetControlFocus(ByRef objControl As Object)
        Dim i As Integer
        Dim strArr() As String

        strArr = Split(objControl.ToString, ",", -1, CompareMethod.Text)

        For i = 0 To strArr.Length - 1

            Select Case strArr(i)
                Case "System.Windows.Forms.TextBox"
                    CType(objControl, TextBox).Focus()
                Case "System.Windows.Forms.MaskedTextBox"
                    CType(objControl, MaskedTextBox).Focus()
                Case "System.Windows.Forms.CheckBox"
                    CType(objControl, CheckBox).Focus()
                Case "System.Windows.Forms.ComboBox"
                    CType(objControl, ComboBox).Focus()
                Case "System.Windows.Forms.DataGridView"
                    CType(objControl, DataGridView).Focus()
            End Select

        Next i

    End Sub

    ''' <summary>
    ''' Nothing happens for a disabled combo box. A nonzero wParam tells CB_SHOWDROPDOWN to open the
    ''' list, and the "0" lParam is not used by that message.
    ''' </summary>
    Public Sub gsubComboDropDown(ByRef cmbCtl As ComboBox)

        If cmbCtl.Enabled = True Then

            SendMessage(cmbCtl.Handle.ToInt32, CB_SHOWDROPDOWN, &HFFFFS, CStr(0))
        End If

    End Sub

    ''' <summary>
    ''' LB_FINDSTRING with wParam -1 searches the whole list from the top. It returns the index of
    ''' the first item that starts with the key, ignoring case, or -1 if no item matches. That
    ''' result becomes the selection, so a miss clears the selection.
    ''' </summary>
    Public Sub gSubFindListBoxString(ByRef lstObj As ListBox, ByRef strFindKey As String)
        Dim rVal As String

        lstObj.SelectedIndex = SendMessage(lstObj.Handle.ToInt32, LB_FINDSTRING, &HFFFFS, strFindKey)

        ' For example, with items Apple, Banana and Berry and the key "Be", the index is 2. Item 2
        ' is then scrolled to the top. For the key "Z" the index is -1, so TopIndex is left as it
        ' was.
        rVal = CStr(lstObj.SelectedIndex)
        If CDbl(rVal) >= 0 And lstObj.Items.Count > CDbl(rVal) Then
            lstObj.TopIndex = CInt(rVal)
        End If

    End Sub


End Module
