' Shows a dialog with three ZedGraph line charts of one person's recorded health data over a date
' range, and a print preview that puts all three charts on one page. The caller passes the range
' and a weight value through subSetInterface before the form loads. Form_Load then reads the
' records for that range into mobjTblMydata, and each Create_LineGraph routine walks that same
' collection to build its own date labels and curves. m_sngMeyasu is computed in subSetInterface
' and is drawn only by the second chart, as a flat reference line. The Resize handler keeps the
' chart controls filling the client area, and PrintPage takes an image snapshot of each control.
Imports ZedGraph

Public Class frmgraph
    ' グラフウインドウ
    Private mclsTblMydata As clsTblMydata           ' 自分のデータ
    ''' <summary>
    ''' Holds the records for the chosen range. It is created empty here, so the For Each loops in
    ''' the chart routines are valid even before a successful read replaces it.
    ''' </summary>
    Private mobjTblMydata As New Collection

    ''' <summary>
    ''' The range bounds are kept as strings. CDate in subSetInterface must be able to parse them,
    ''' and they appear unchanged in the period label and in the printed header.
    ''' </summary>
    Dim mstrFromDate As String
    Dim mstrToDate As String
    '1日の消費カロリーの目安
    Dim m_sngMeyasu As Single = 0
    Dim mintReturnCode As Short                                 ' 戻り値

    ''' <summary>
    ''' Must be called before the form is shown, because Form_Load queries with the two dates stored
    ''' here. The ByRef parameters are only read. A zero weight, or a range of zero or negative
    ''' days, leaves m_sngMeyasu at its previous value.
    ''' </summary>
    Public Sub subSetInterface(ByRef strFrom As String, ByRef strTo As String, ByRef sngWeight As Single)
        ' The guideline is sngWeight × 7200 spread over the whole days between the dates, rounded
        ' to a whole number by FormatNumber and converted back to Single. For example, a weight of
        ' 3 over 30 days gives 3 × 7200 / 30 = 720.
        mstrFromDate = strFrom
        mstrToDate = strTo

        '日付間の日数を求める
        Dim lngDay As Long = DateDiff(DateInterval.Day, CDate(mstrFromDate), CDate(mstrToDate))

        '平均一日消費カロリー＞0の場合
        If sngWeight <> 0 And lngDay > 0 Then
            '標準消費カロリーの平均算出
            m_sngMeyasu = FormatNumber(sngWeight * 7200 / lngDay, 0)
        End If
    End Sub


    Public Function funReturnCode() As Short
        funReturnCode = mintReturnCode
    End Function

    ''' <summary>
    ''' Loads the records, sets the header labels, then builds the three charts. This order matters
    ''' because every chart routine enumerates mobjTblMydata.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strMsg As String

        ' 自分のデータを取得
        mclsTblMydata = Nothing
        ' A new instance is created on each load. Its Connection must be set before
        ' funGetDatasetFromTo runs the query between mstrFromDate and mstrToDate.
        mclsTblMydata = New clsTblMydata
        mclsTblMydata.Connection = gfundbCommGetDatabase()

        ' The three graph routines called at the end all iterate mobjTblMydata; after a failed
        ' read it stays empty, and the graphs show no points.
        If mclsTblMydata.funGetDatasetFromTo(mstrFromDate, mstrToDate) = True Then
            ' On success the form switches to the loaded object's collection, whose clsTblMydata
            ' items the chart routines enumerate.
            mobjTblMydata = mclsTblMydata.objTblMydata
        Else
            ' エラー
            strMsg = "データ読み込み中にエラーが発生しました。" & vbCrLf & _
                    "このデータは、他のユーザーによって削除されたか又は、別の問題が発生しています。 "

            MsgBox(strMsg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "メタボリックバスター")
        End If

        ' Uses the global gstrName; the printed header shows the same value.
        lblName.Text = "名前：" & gstrName

        lblKikan.Text = "ダイエット期間：" & mstrFromDate & "～" & mstrToDate

        ' Each routine configures its own control. They share no state other than mobjTblMydata
        ' and m_sngMeyasu.
        Create_LineGraph(Me.zg1)
        Create_LineGraph2(Me.zg2)
        Create_LineGraph3(Me.zg3)
    End Sub

    ''' <summary>
    ''' Builds chart 1: weight and both blood pressure readings against the left axis, body fat
    ''' percentage against the right (Y2) axis. It also fills txtComment with every non-empty
    ''' Nikki_Comment, one per line, in collection order.
    ''' </summary>
    Private Sub Create_LineGraph(ByVal zg As ZedGraph.ZedGraphControl)
        Dim myPane As GraphPane = zg.GraphPane


        Dim mydate As String = "" ' 日付
        Dim mydateList As New ArrayList
        Dim myCommentList As String = ""
        Dim mysng1List As New ArrayList '体重配列
        Dim mysng2List As New ArrayList '血圧上配列
        Dim mysng3List As New ArrayList '血圧下配列
        Dim mysng4List As New ArrayList '体脂肪率配列

        Dim mysngAry As Single() ' 体重データ
        Dim myintAry As Long() ' 表データ
        Dim mystrAry As String() ' 日付データ

        Dim i As Integer

        ' 自分のデータ
        For Each objMydata As clsTblMydata In mobjTblMydata
            If objMydata.Nikki_Comment <> "" Then
                myCommentList = myCommentList & objMydata.Nikki_Comment & vbCrLf
            End If
            ' For the first record, and whenever characters 6–7 of Hiduke change, the label is
            ' characters 6–10; otherwise it is only characters 9–10. With Hiduke in yyyy/MM/dd
            ' form, a range crossing a month boundary reads MM/dd, dd, dd, …, MM/dd, dd. Exactly
            ' one label is added per record.
            If mydate = "" Then
                mydate = Mid(objMydata.Hiduke, 6, 2)
                mydateList.Add(Mid(objMydata.Hiduke, 6, 5))
            Else
                If mydate <> Mid(objMydata.Hiduke, 6, 2) Then
                    mydate = Mid(objMydata.Hiduke, 6, 2)
                    mydateList.Add(Mid(objMydata.Hiduke, 6, 5))
                Else
                    mydateList.Add(Mid(objMydata.Hiduke, 9, 2))
                End If
            End If

            ' The value lists are filled in the same pass as the labels, so index n of each list
            ' and label n all come from the same record.
            mysng1List.Add(objMydata.Taijyuu)
            mysng2List.Add(objMydata.Ketuatu_ue)
            mysng3List.Add(objMydata.Ketuatu_sita)
            '体脂肪率情報
            mysng4List.Add(objMydata.Taisibou)
        Next

        txtComment.Text = myCommentList

        ' グラフタイトルと軸タイトル
        myPane.Title.Text = "グラフ（体重・血圧・体脂肪率）"

        'X軸
        myPane.XAxis.Title.Text = "日付"
        myPane.XAxis.Title.FontSpec.StringAlignment = StringAlignment.Near

        ' Y,Y2軸
        myPane.YAxis.Title.Text = "体重・血圧"


        'メモリの色とタイプ
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.YAxis.Scale.FontSpec.FontColor = Color.Red
        myPane.YAxis.Title.FontSpec.FontColor = Color.Red
        myPane.YAxis.MajorTic.IsOpposite = False
        myPane.YAxis.MinorTic.IsOpposite = False
        myPane.YAxis.MajorGrid.IsZeroLine = True
        myPane.YAxis.Scale.Align = AlignP.Inside
        myPane.YAxis.IsVisible = True


        ' 背景色を設定
        myPane.Chart.Fill = New Fill(Color.White, Color.LightGray, 45.0F)
        ' スクロールバーを表示しない
        zg.IsShowHScrollBar = False
        zg.IsShowVScrollBar = False
        ' ズーム出来る範囲
        zg.IsAutoScrollRange = True
        ' (Y座標値表示)
        zg.IsShowPointValues = True

        '体重グラフの作成
        Dim PointList As New PointPairList
        Dim PointList2 As New PointPairList
        Dim PointList3 As New PointPairList

        ' ToArray(Type) copies the ArrayList into a String array, which TextLabels needs.
        mystrAry = mydateList.ToArray(GetType(String)) '日付データ
        myPane.XAxis.Scale.TextLabels = mystrAry

        ' On a Text axis, ZedGraph places each point by its position in its list. This keeps the
        ' n-th value under the n-th label.
        myPane.XAxis.Type = AxisType.Text

        mysngAry = mysng1List.ToArray(GetType(Single))
        Dim sngdate As Double = 0
        ' Each Single passes through a String loop variable and is converted back to Double by
        ' PointList.Add.
        For Each mysng As String In mysngAry
            sngdate = i * 5
            PointList.Add(sngdate, mysng) '体重データ
        Next

        myintAry = mysng2List.ToArray(GetType(Long))
        sngdate = 0
        For Each myint As String In myintAry
            sngdate = i * 5
            PointList2.Add(sngdate, myint) '血圧上データ
        Next


        myintAry = mysng3List.ToArray(GetType(Long))
        sngdate = 0
        For Each myint As String In myintAry
            sngdate = i * 5
            PointList3.Add(sngdate, myint) '血圧下データ
        Next


        ' 線を追加
        'Xは文字列だと時間を考慮してくれないが、日付の場合は計算してくれる

        Dim myCurve As LineItem = myPane.AddCurve("体重", PointList, Color.Red, SymbolType.Diamond)
        ' The white fill draws the weight markers as hollow diamonds, which tells them apart from
        ' the filled blood pressure markers.
        myCurve.Symbol.Fill = New Fill(Color.White)
        myCurve = myPane.AddCurve("血圧(上)", PointList2, Color.Blue, SymbolType.Circle)
        myCurve = myPane.AddCurve("血圧(下)", PointList3, Color.DarkRed, SymbolType.Circle)

        '体脂肪率グラフの作成
        Dim PointList4 As New PointPairList

        ' Body fat percentage gets its own right-hand axis and green colouring, matching its
        ' curve.
        myPane.Y2Axis.Title.Text = "体脂肪率(%)"
        'メモリの色とタイプ
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.Scale.FontSpec.FontColor = Color.Green
        myPane.Y2Axis.Title.FontSpec.FontColor = Color.Green
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = True
        myPane.Y2Axis.Scale.Align = AlignP.Inside

        Dim mysngAry2 As Single() ' 体脂肪率データ
        mysngAry2 = mysng4List.ToArray(GetType(Single))
        sngdate = 0
        For Each myint As String In mysngAry2
            sngdate = i * 10
            PointList4.Add(sngdate, myint) '体脂肪率データ
        Next

        myCurve = myPane.AddCurve("体脂肪", PointList4, Color.Green, SymbolType.Square)
        ' IsY2Axis scales this curve against the right axis, so the small percentage values get
        ' their own range instead of sharing the weight and pressure scale.
        myCurve.IsY2Axis = True

        ' AxisChange recalculates the scale ranges from the curves just added. Without it, the
        ' axes would not fit the new data.
        zg.AxisChange()
    End Sub

    ''' <summary>
    ''' Builds chart 2: calorie intake against the left axis, calories burned and the m_sngMeyasu
    ''' guideline against the right axis. Labels are derived the same way as in Create_LineGraph.
    ''' </summary>
    Private Sub Create_LineGraph2(ByVal zg As ZedGraph.ZedGraphControl)
        Dim myPane As GraphPane = zg.GraphPane

        Dim mydate As String = "" ' 日付
        Dim mydateList As New ArrayList
        Dim mysng1List As New ArrayList '摂取カロリー配列
        Dim mysng2List As New ArrayList '消費カロリー配列

        Dim mysng1Ary As Long() ' 摂取カロリーデータ
        Dim mysng2Ary As Long() ' 消費カロリーデータ
        Dim mystrAry As String() ' 日付データ
        Dim i As Integer

        ' 自分のデータ
        For Each objMydata As clsTblMydata In mobjTblMydata
            If mydate = "" Then
                mydate = Mid(objMydata.Hiduke, 6, 2)
                mydateList.Add(Mid(objMydata.Hiduke, 6, 5))
            Else
                If mydate <> Mid(objMydata.Hiduke, 6, 2) Then
                    mydate = Mid(objMydata.Hiduke, 6, 2)
                    mydateList.Add(Mid(objMydata.Hiduke, 6, 5))
                Else
                    mydateList.Add(Mid(objMydata.Hiduke, 9, 2))
                End If
            End If

            mysng1List.Add(objMydata.Sessyu_cal)
            mysng2List.Add(objMydata.Syouhi_cal)
        Next


        ' グラフタイトルと軸タイトル
        myPane.Title.Text = "グラフ（摂取カロリー・消費カロリー）"

        'X軸
        myPane.XAxis.Title.Text = "日付"
        myPane.XAxis.Title.FontSpec.StringAlignment = StringAlignment.Near

        ' Y,Y2軸
        myPane.YAxis.Title.Text = "摂取カロリー"
        'メモリの色とタイプ
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.YAxis.Scale.FontSpec.FontColor = Color.Red
        myPane.YAxis.Title.FontSpec.FontColor = Color.Red
        myPane.YAxis.MajorTic.IsOpposite = False
        myPane.YAxis.MinorTic.IsOpposite = False
        myPane.YAxis.MajorGrid.IsZeroLine = True

        myPane.YAxis.Scale.Align = AlignP.Inside
        myPane.YAxis.IsVisible = True

        '背景色を設定
        myPane.Chart.Fill = New Fill(Color.White, Color.LightGray, 45.0F)

        ' スクロールバーを表示しない
        zg.IsShowHScrollBar = False
        zg.IsShowVScrollBar = False

        ' ズーム出来る範囲
        zg.IsAutoScrollRange = True
        ' (Y座標値表示)
        zg.IsShowPointValues = True

        '摂取カロリーグラフの作成
        Dim PointList As New PointPairList
        mystrAry = mydateList.ToArray(GetType(String)) '日付データ
        myPane.XAxis.Scale.TextLabels = mystrAry

        myPane.XAxis.Type = AxisType.Text
        '文字列によるＸ軸(日付等の名前で表す場合など)


        mysng1Ary = mysng1List.ToArray(GetType(Long))
        Dim sngdate As Double = 0
        For Each myint As String In mysng1Ary
            sngdate = i * 5
            PointList.Add(sngdate, myint) '摂取カロリーデータ
        Next

        ' 線を追加
        'Xは文字列だと時間を考慮してくれないが、日付の場合は計算してくれる

        Dim myCurve As LineItem = myPane.AddCurve("摂取カロリー", PointList, Color.Red, SymbolType.Diamond)
        myCurve.Symbol.Fill = New Fill(Color.White)

        '消費カロリーグラフの作成
        Dim PointList2 As New PointPairList

        ' The Y2 title names both right-axis curves, because the guideline line shares that axis.
        myPane.Y2Axis.Title.Text = "消費カロリー／消費カロリーの目安"
        'メモリの色とタイプ
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.Scale.FontSpec.FontColor = Color.Green
        myPane.Y2Axis.Title.FontSpec.FontColor = Color.Green
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = True
        myPane.Y2Axis.Scale.Align = AlignP.Inside

        mysng2Ary = mysng2List.ToArray(GetType(Long))
        sngdate = 0
        For Each myint As String In mysng2Ary
            sngdate = i * 10
            PointList2.Add(sngdate, myint) '消費カロリーデータ
        Next

        myCurve = myPane.AddCurve("消費カロリー", PointList2, Color.Green, SymbolType.Circle)
        myCurve.IsY2Axis = True

        '消費カロリー線の表示
        Dim PointList3 As New PointPairList

        ' Adds mydateList.Count + 1 points, all with m_sngMeyasu as the Y value, so the guideline
        ' is drawn as a horizontal line. For example, 10 records give 11 points at 720 when
        ' m_sngMeyasu is 720.
        For i = 0 To mydateList.Count
            PointList3.Add(m_sngMeyasu, m_sngMeyasu) 'Y2軸データ
        Next
        myCurve = myPane.AddCurve("1日の消費カロリーの目安", PointList3, Color.Purple, SymbolType.None)
        ' Plotted on Y2 so the guideline shares the scale of the calories-burned curve it is
        ' compared with.
        myCurve.IsY2Axis = True

        zg.AxisChange()
    End Sub

    ''' <summary>
    ''' Builds chart 3: blood sugar against the left axis and HbA1c against the right axis. Labels
    ''' are built the same way as in the other two routines.
    ''' </summary>
    Private Sub Create_LineGraph3(ByVal zg As ZedGraph.ZedGraphControl)
        Dim myPane As GraphPane = zg.GraphPane


        Dim mydate As String = "" ' 日付
        Dim mydateList As New ArrayList
        Dim mysng1List As New ArrayList '血糖値配列
        Dim mysng2List As New ArrayList 'ヘモグロビンA1c配列
        Dim mysng1Ary As Long() ' 血糖値データ
        Dim mysng2Ary As Single() ' ヘモグロビンA1cデータ
        Dim mystrAry As String() ' 日付データ

        Dim i As Integer

        ' 自分のデータを取得
        For Each objMydata As clsTblMydata In mobjTblMydata
            If mydate = "" Then
                mydate = Mid(objMydata.Hiduke, 6, 2)
                mydateList.Add(Mid(objMydata.Hiduke, 6, 5))
            Else
                If mydate <> Mid(objMydata.Hiduke, 6, 2) Then
                    mydate = Mid(objMydata.Hiduke, 6, 2)
                    mydateList.Add(Mid(objMydata.Hiduke, 6, 5))
                Else
                    mydateList.Add(Mid(objMydata.Hiduke, 9, 2))
                End If
            End If

            mysng1List.Add(objMydata.Kettouti)
            mysng2List.Add(objMydata.Hemogurobin)
        Next


        ' グラフタイトルと軸タイトル
        myPane.Title.Text = "グラフ（血糖値・ヘモグロビンA1c）"

        'X軸
        myPane.XAxis.Title.Text = "日付"
        myPane.XAxis.Title.FontSpec.StringAlignment = StringAlignment.Near

        ' Y,Y2軸
        myPane.YAxis.Title.Text = "血糖値"
        'メモリの色とタイプ
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.YAxis.Scale.FontSpec.FontColor = Color.Red
        myPane.YAxis.Title.FontSpec.FontColor = Color.Red
        myPane.YAxis.MajorTic.IsOpposite = False
        myPane.YAxis.MinorTic.IsOpposite = False
        myPane.YAxis.MajorGrid.IsZeroLine = True
        myPane.YAxis.Scale.Align = AlignP.Inside
        myPane.YAxis.IsVisible = True

        myPane.Chart.Fill = New Fill(Color.White, Color.LightGray, 45.0F)

        ' スクロールバーを表示しない
        zg.IsShowHScrollBar = False
        zg.IsShowVScrollBar = False

        ' ズーム出来る範囲
        zg.IsAutoScrollRange = True
        ' (Y座標値表示)
        zg.IsShowPointValues = True

        '血糖値グラフの作成
        Dim PointList As New PointPairList
        mystrAry = mydateList.ToArray(GetType(String)) '日付データ
        myPane.XAxis.Scale.TextLabels = mystrAry

        myPane.XAxis.Type = AxisType.Text
        '文字列によるＸ軸(日付等の名前で表す場合など)


        mysng1Ary = mysng1List.ToArray(GetType(Long))
        Dim sngdate As Double = 0
        ' Blood sugar values go through a Long array, then a String loop variable, then to Double
        ' in PointList.Add.
        For Each myint As String In mysng1Ary
            sngdate = i * 5
            PointList.Add(sngdate, myint) '血糖値データ
        Next

        ' 線を追加
        'Xは文字列だと時間を考慮してくれないが、日付の場合は計算してくれる
        Dim myCurve As LineItem = myPane.AddCurve("血糖値", PointList, Color.Red, SymbolType.Diamond)
        myCurve.Symbol.Fill = New Fill(Color.White)

        'ヘモグロビンA1cグラフの作成
        Dim PointList2 As New PointPairList

        myPane.Y2Axis.Title.Text = "ヘモグロビンA1c"
        'メモリの色とタイプ
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.Scale.FontSpec.FontColor = Color.Green
        myPane.Y2Axis.Title.FontSpec.FontColor = Color.Green
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = True
        myPane.Y2Axis.Scale.Align = AlignP.Inside

        ' HbA1c is read as Single rather than Long, so its fractional values reach the curve.
        mysng2Ary = mysng2List.ToArray(GetType(Single))
        sngdate = 0
        For Each myint As String In mysng2Ary
            sngdate = i * 10
            PointList2.Add(sngdate, myint) 'ヘモグロビンA1cデータ
        Next

        myCurve = myPane.AddCurve("ヘモグロビンA1c", PointList2, Color.Green, SymbolType.Circle)
        ' On the right axis, HbA1c's small values get a scale separate from blood sugar.
        myCurve.IsY2Axis = True

        zg.AxisChange()
    End Sub
    ''' <summary>
    ''' Runs on every size change of the form, including the one during first layout, so the charts
    ''' always track the client area.
    ''' </summary>
    Private Sub frmgraph_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call SetSize()
    End Sub

    ''' <summary>
    ''' Places all three chart controls at the same (10,10) origin and sizes each to the client area
    ''' minus 20 pixels in each direction. For example, an 800×600 client area gives 780×580.
    ''' </summary>
    Private Sub SetSize()
        Dim Wkpoint As New Point(10, 10)
        zg1.Location = Wkpoint
        zg2.Location = Wkpoint
        zg3.Location = Wkpoint
        Dim Wksize As New Size(Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 20)
        zg1.Size = Wksize
        zg2.Size = Wksize
        zg3.Size = Wksize
    End Sub

    ''' <summary>
    ''' Setting DialogResult to OK lets a ShowDialog caller tell this close apart from closing the
    ''' window by other means.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' Opens a print preview only when at least one printer is installed and a default printer name
    ''' is available. Otherwise it shows a message and returns.
    ''' </summary>
    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click

        Dim strPrinter As String
        Dim blnInstalled As Boolean = False ' プリンタードライバーのインストール済フラグ
        ' Only whether the collection has any entry matters, so the loop stops at the first one.
        For Each strPrinter In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            blnInstalled = True
            Exit For
        Next
        If blnInstalled = True Then
            '標準のプリンタ名を取得
            Dim printDoc As New System.Drawing.Printing.PrintDocument()
            ' A new PrintDocument reports the default printer in its PrinterSettings. It is used
            ' only for this check; the preview uses the form's PrintDocument1.
            Dim printerName As String = printDoc.PrinterSettings.PrinterName
            If printerName <> "" Then
                'プレビューダイアログを作成
                Dim printPreviewDialog1 As New PrintPreviewDialog()
                printPreviewDialog1.StartPosition = FormStartPosition.CenterScreen
                printPreviewDialog1.SetBounds(0, 0, 900, 700)
                ' The preview's pages are produced by PrintDocument1_PrintPage.
                PrintDocument1.DocumentName = "グラフ"
                'PrintDocumentオブジェクトを指定
                printPreviewDialog1.Document = PrintDocument1
                'プレビューダイアログを表示する
                printPreviewDialog1.ShowDialog()

                ' A dialog shown with ShowDialog is not disposed when it closes, so it is released
                ' here after it returns.
                printPreviewDialog1.Dispose()
            Else
                System.Windows.Forms.MessageBox.Show("通常使うプリンターが設定されていません。")
                Exit Sub
            End If
        Else
            System.Windows.Forms.MessageBox.Show("印刷できるプリンターがありません。")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Draws a single page at fixed coordinates: a header row at y=20, a caption at y=50, then each
    ''' chart's caption and image at y=75/105, 425/450 and 780/805. Each image is a snapshot of the
    ''' control at its current size and zoom. It is drawn 100 pixels narrower than captured but at
    ''' full height.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        'ヘッダー部の描画
        e.Graphics.DrawString("名前：" & gstrName, New Font("", 12), Brushes.Black, 15, 20)
        e.Graphics.DrawString("期間：" & mstrFromDate & "～" & mstrToDate, New Font("", 12), Brushes.Black, 200, 20)
        e.Graphics.DrawString(Now.Date, New Font("", 12), Brushes.Black, 700, 20)

        e.Graphics.DrawString("BMI・理想体重・血糖値・消費カロリーの目安", New Font("", 12), Brushes.Black, 15, 50)
        e.Graphics.DrawString("▼折れ線グラフ１（体重・血圧・体脂肪率）", New Font("", 12), Brushes.Black, 15, 75)

        ' グラフ１を描く
        Using img As Image = Me.zg1.GetImage
            e.Graphics.DrawImage(img, 15, 105, img.Width - 100, img.Height)
        End Using

        e.Graphics.DrawString("▼折れ線グラフ２（摂取カロリー・消費カロリー）", New Font("", 12), Brushes.Black, 15, 425)
        ' グラフ２を描く
        Using img As Image = Me.zg2.GetImage
            e.Graphics.DrawImage(img, 15, 450, img.Width - 100, img.Height)
        End Using

        e.Graphics.DrawString("▼折れ線グラフ３（血糖値・ヘモグロビンA1c）", New Font("", 12), Brushes.Black, 15, 780)
        ' グラフ3を描く
        Using img As Image = Me.zg3.GetImage
            e.Graphics.DrawImage(img, 15, 805, img.Width - 100, img.Height)
        End Using

        ' The footer sits near the bottom of the page. HasMorePages is then set to False, so the
        ' job ends after this one page.
        e.Graphics.DrawString("(C)galvilio", New Font("", 10), Brushes.Black, 600, 1115)

        ' 次ページ無し
        e.HasMorePages = False

    End Sub

    ' 「zg1」 マウスをダブルクリック（拡大率を戻す）
    Private Sub zg1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles zg1.MouseDoubleClick
        ' ZoomOutAll undoes every zoom step on this control's pane, back to the range set by
        ' AxisChange. Each double-click handler resets only its own control.
        zg1.ZoomOutAll(zg1.GraphPane)
    End Sub

    ' 「zg2」 マウスをダブルクリック（拡大率を戻す）
    Private Sub zg2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles zg2.MouseDoubleClick
        zg2.ZoomOutAll(zg2.GraphPane)
    End Sub

    ' 「zg3」 マウスをダブルクリック（拡大率を戻す）
    Private Sub zg3_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles zg3.MouseDoubleClick
        zg3.ZoomOutAll(zg3.GraphPane)
    End Sub
End Class
