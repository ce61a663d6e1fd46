<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDalneria
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one of them moves its
    ''' Handles-clause handlers from the old control to the new one. Setting a field to Nothing
    ''' detaches those handlers.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Controls on a TabPage that is not the selected page report Visible as False even when their
    ''' own Visible property was set to True. A Visible check therefore cannot tell a control that
    ''' was hidden on purpose from one that sits on another page.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A TableLayoutPanel places each child by row and column rather than by its Location, so
    ''' GetControlFromPosition is how to find what sits in a given cell. A Location set from code
    ''' does not hold while the panel lays the control out.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' While UseMnemonic is True, which is the default, a Label treats an ampersand as an
    ''' access-key marker. Writing "A&amp;B" shows AB and makes B the access key, while
    ''' "A&amp;&amp;B" prints one ampersand.
    ''' </summary>
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' The number in a tab page's name says nothing about where the page sits. Order comes from its
    ''' TabControl's TabPages collection, so TabPage4 can appear before TabPage2, and selecting
    ''' pages by index must follow that collection order.
    ''' </summary>
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Child controls of a Panel take their Location relative to the panel's client area, not the
    ''' form. A point taken from a control inside it must go through PointToScreen or PointToClient
    ''' before it is compared with form coordinates.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' PerformClick on a Button raises Click only when the button can be selected, so calling it on
    ''' a disabled or hidden button does nothing.
    ''' </summary>
    Friend WithEvents btnDaietto As System.Windows.Forms.Button
    Friend WithEvents btnHonSaito As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnKekka As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents btnSyouhiCal As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents btnSesyuCalClear As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' RichTextBox normalises line breaks, so Text read back can hold a bare line feed where a
    ''' carriage return plus line feed was written. Comparing or measuring the text can differ from
    ''' what was assigned.
    ''' </summary>
    Friend WithEvents txtKekka As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Assigning Text to a RichTextBox replaces the whole content and drops any font or colour
    ''' formatting that was applied through the selection properties. AppendText adds to the end and
    ''' keeps the existing content.
    ''' </summary>
    Friend WithEvents txtSesyuCal As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' The Lines property returns a new array built from the current text, so changing an element
    ''' of that array leaves the box unchanged. The edited array has to be assigned back to Lines.
    ''' </summary>
    Friend WithEvents txtSyouhiCal As System.Windows.Forms.RichTextBox
    Friend WithEvents btnTojiru As System.Windows.Forms.Button
    ''' <summary>
    ''' A TabControl reports SelectedIndex as -1 when it has no pages. Setting SelectedIndex or
    ''' SelectedTab from code raises SelectedIndexChanged just as a user click does, so handlers on
    ''' it also run during setup.
    ''' </summary>
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Text of a TextBox is a String, and it is empty rather than Nothing when nothing has been
    ''' typed. Val turns "" into 0 and stops at the first character it cannot read, so "12abc" gives
    ''' 12 and "1,200" gives 1, while CDbl("") throws InvalidCastException.
    ''' </summary>
    Friend WithEvents txtKaji01 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtKaji03 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtKaji02 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtKaji04 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtKaji08 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtKaji07 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtKaji06 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtKaji05 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtKaji11 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtKaji10 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtKaji09 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' CDbl and Double.Parse follow the current culture's decimal mark, while Val reads only a
    ''' period. Val("1,5") gives 1 whatever the culture, so the same entry can sum differently
    ''' depending on which conversion is used.
    ''' </summary>
    Friend WithEvents txtKaji14 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtKaji13 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtKaji12 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtKaji17 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtKaji16 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtKaji15 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtKaji23 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtKaji25 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtKaji24 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtKaji18 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtKaji22 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtKaji21 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtKaji20 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtKaji19 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txtIdou03 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtIdou02 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' These numbered text boxes are separate fields with no shared array, so code that walks them
    ''' in order has to list them or look them up by name. Controls.Find with searchAllChildren set
    ''' to True matches each control's Name property and also searches nested panels and pages.
    ''' </summary>
    Friend WithEvents txtIdou01 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txtIdou06 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txtIdou05 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txtIdou04 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents txtIdou11 As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents txtIdou10 As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txtIdou18 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txtIdou09 As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents txtIdou08 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents txtIdou07 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents txtIdou12 As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents txtIdou13 As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents txtIdou17 As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents txtIdou16 As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents txtIdou15 As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents txtIdou14 As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents txtSports02 As System.Windows.Forms.TextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextChanged fires on every keystroke and on every assignment to Text, so a handler that
    ''' parses the value sees partial entries such as "-" or "1.". Val("-") gives 0 and Val("1.")
    ''' gives 1, while Double.TryParse returns False for "-".
    ''' </summary>
    Friend WithEvents txtSports01 As System.Windows.Forms.TextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents txtSports07 As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents txtSports06 As System.Windows.Forms.TextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents txtSports05 As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents txtSports04 As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents txtSports03 As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents txtSports10 As System.Windows.Forms.TextBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents txtSports09 As System.Windows.Forms.TextBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents txtSports08 As System.Windows.Forms.TextBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents txtSports11 As System.Windows.Forms.TextBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents txtSports16 As System.Windows.Forms.TextBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents txtSports15 As System.Windows.Forms.TextBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    ''' <summary>
    ''' A column held in a field is the same object that the grid's Columns collection holds. After
    ''' the column is removed from its grid, the field still refers to it and its DataGridView
    ''' property becomes Nothing.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box cell changed by a click keeps the new state only as a pending edit until the
    ''' cell leaves edit mode or CommitEdit is called, so CellValueChanged does not fire at the
    ''' click itself. Committing in CurrentCellDirtyStateChanged makes it fire at once.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox, unlike the RichTextBox result fields, keeps line breaks as written. Any number
    ''' shown here is text and must be parsed again before it is used in a sum.
    ''' </summary>
    Friend WithEvents txtCalKei As System.Windows.Forms.TextBox
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' When a grid allows users to add rows, its last row is the placeholder new row. That row's
    ''' IsNewRow is True and its cells hold Nothing, so loops that sum or read every row need to
    ''' skip it.
    ''' </summary>
    Friend WithEvents dgSusi2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label138 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rows.Count includes the placeholder row as well. With three filled rows and adding allowed,
    ''' the count is 4 and the last filled row is at index 2, not 3.
    ''' </summary>
    Friend WithEvents dgSusi1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    ''' <summary>
    ''' A text box column cell holds an Object, and what a user types is stored as a String unless
    ''' the column's ValueType says otherwise. A number entered here has to be converted before it
    ''' is added, and an untouched cell gives Nothing.
    ''' </summary>
    Friend WithEvents Gohan1Cal As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box column cell can hold Nothing rather than a Boolean before it is first set. Code
    ''' reading the tick state should not assume a Boolean is there.
    ''' </summary>
    Friend WithEvents Gohan1Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Where a column appears depends on its DisplayIndex, not on the order of these field
    ''' declarations. Cells can be reached by the column's Name or by its Index, and Index stays
    ''' fixed when users reorder columns.
    ''' </summary>
    Friend WithEvents Gohan1Name As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' While a cell is being edited, its Value still holds the old entry, because the typed text
    ''' lives in the editing control until the edit is committed. Reading Value from a key or text
    ''' event gives the value from before the edit.
    ''' </summary>
    Friend WithEvents Gohan1Suryou As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn8 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn

    '食品栄養データベースを取得する変数
    '食事計画表の各項目の計算用

    ''' <summary>
    ''' A Boolean field starts as False, so change events are handled as usual until this flag is
    ''' set to True.
    ''' </summary>
    Private bleLoadMode As Boolean              'フォームのLoadメソッド中はTextBoxCalチェンジイベントを無視するため

    ''' <summary>
    ''' This field is separate from the form's Owner property, so storing a form here does not make
    ''' it an owned form. It stays Nothing until code assigns it, and if the stored form is disposed
    ''' the field still refers to that instance, so IsDisposed tells whether it can still be used.
    ''' </summary>
    Private m_me_owner As Form

    ''' <summary>
    ''' A DataGridView shows this editing control only while a text cell is in edit mode, and the
    ''' grid can hand the same instance out again for later cells. Any handler attached to it stays
    ''' attached across edits until it is removed.
    ''' </summary>
    Private _EditingControl As System.Windows.Forms.DataGridViewTextBoxEditingControl

End Class
