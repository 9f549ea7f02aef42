' Copies building-overview settings and per-floor wall and column input from Excel worksheets into
' module-level state: the tINFOS and sindanINFO structures and the SWds/SWdt and SCds/SCdt DataSet
' and DataTable globals. getInfoSei_Data reads fixed cells, mostly in column 2 and, unless
' motoType is 1, also in column 5. getKabe_Data builds X, Y and slanted-wall tables per floor by
' defining columns first and then filling rows from fixed sheet blocks, and getHashira_Data fills
' the column tables the same way. Both branch on tINFOS.FlCnt, which getInfoSei_Data loads, to
' decide whether second-floor blocks are read. Failures are logged through C_Trace.LogOut and
' reported as a False return rather than rethrown.
Option Strict Off
Option Explicit On


Partial Module M_Seimitsu

    '診断者指定情報格納

    '-------------------------------------------------------------------------------
    '   建物概要データを入力シート/建物概要入力/(モード)概要からの取得
    '   戻り値:True 取得ＯＫ,False 取得失敗
    '   機能:建物概要データを入力シート/建物概要入力/(モード)概要から取得する
    '   備考:
    '   作成: 2005/01/14
    '-------------------------------------------------------------------------------
    Function getInfoSei_Data(ByVal xlSheet As Excel.Worksheet, ByVal motoType As Integer) As Boolean
        Dim iRow As Integer
        Dim iCol As Integer
        Dim sValue As String
        ' Every overview field is an offset from row 4 in column 2, so for example Name is row 4,
        ' Kiso is row 20 and FlJudge is row 31.
        iRow = 4
        iCol = 2        '「１棟」の項目が対象
        Try
            ' -- 建物概要入力　診断者指定情報-- 

            tINFOS.Name = getDatatoCell(xlSheet, iRow, iCol)                 '建物名称
            tINFOS.Place = getDatatoCell(xlSheet, iRow + 1, iCol)            '所在地
            tINFOS.tYear = getDatatoCell(xlSheet, iRow + 2, iCol)            '建築年代
            tINFOS.Wareki = getDatatoCell(xlSheet, iRow + 3, iCol)           '和暦 2016/02追加
            tINFOS.Tiku = getDatatoCell(xlSheet, iRow + 4, iCol)             '気象地域区分 2016/02追加
            tINFOS.tMonth = getDatatoCell(xlSheet, iRow + 5, iCol)           '月数
            tINFOS.FlCnt = getDatatoCell(xlSheet, iRow + 6, iCol)            'フロア階数
            tINFOS.Siyou = getDatatoCell(xlSheet, iRow + 7, iCol)            '診断用途
            ' TiikiZ is the only field in this block that passes through ketaMake (argument 1)
            ' before it is stored.
            tINFOS.TiikiZ = ketaMake(getDatatoCell(xlSheet, iRow + 8, iCol), 1)          '地域係数
            tINFOS.Jiban = getDatatoCell(xlSheet, iRow + 9, iCol)            '地盤種別
            tINFOS.Keijou1 = getDatatoCell(xlSheet, iRow + 10, iCol)         '形状1
            tINFOS.Keijou2 = getDatatoCell(xlSheet, iRow + 11, iCol)         '形状2
            tINFOS.Keijou3 = getDatatoCell(xlSheet, iRow + 12, iCol)         '形状3
            tINFOS.SnowH = getDatatoCell(xlSheet, iRow + 13, iCol)           '積雪深
            tINFOS.SnowVal = getDatatoCell(xlSheet, iRow + 14, iCol)         '積雪量
            tINFOS.KonStc = getDatatoCell(xlSheet, iRow + 15, iCol)          '接合部構造方法
            tINFOS.Kiso = getDatatoCell(xlSheet, iRow + 16, iCol)            '基礎

            ' YaneKoubai (row 21) and Keisan (row 23) are read only when motoType is 2; for other
            ' types those tINFOS fields keep whatever value they already had.
            If motoType = 2 Then
                tINFOS.YaneKoubai = getDatatoCell(xlSheet, iRow + 17, iCol)      '屋根の勾配
            End If
            tINFOS.Sindan = getDatatoCell(xlSheet, iRow + 18, iCol)          '一般診断法診断方法

            If motoType = 2 Then
                tINFOS.Keisan = getDatatoCell(xlSheet, iRow + 19, iCol)          '計算方法
            End If
            tINFOS.strFlCnt = getDatatoCell(xlSheet, iRow + 20, iCol)        '階数
            tINFOS.strSiyou = getDatatoCell(xlSheet, iRow + 21, iCol)        '用途
            tINFOS.strKiso = getDatatoCell(xlSheet, iRow + 22, iCol)         '基礎形式

            tINFOS.strYuka = getDatatoCell(xlSheet, iRow + 23, iCol)         '床面積
            tINFOS.Yane = getDatatoCell(xlSheet, iRow + 24, iCol)            '屋根
            tINFOS.Zoukai = getDatatoCell(xlSheet, iRow + 25, iCol)          '増改築
            tINFOS.ZoukaiYear = getDatatoCell(xlSheet, iRow + 26, iCol)      '増改築行年
            ' A blank cell gives False because CBool("") would throw. Any other text must be
            ' something CBool accepts, or the exception ends the whole read in the Catch.
            If getDatatoCell(xlSheet, iRow + 27, iCol) = "" Then
                tINFOS.FlJudge = False
            Else
                tINFOS.FlJudge = CBool(getDatatoCell(xlSheet, iRow + 27, iCol))
            End If

            '---建物概要入力、耐震診断者情報の欄--
            sValue = getDatatoCell(xlSheet, 37, iCol) ' 診断日

            ' These cells sit at absolute rows 37, 45 and 48, not offsets of iRow. Non-date text
            ' leaves the previous sindanDate or houkokuDate unchanged instead of clearing it.
            If IsDate(sValue) Then '値がある場合
                sindanINFO.sindanDate = getDatatoCell(xlSheet, 37, iCol)
            End If
            sindanINFO.sindanSonota = getDatatoCell(xlSheet, 45, iCol)

            sValue = getDatatoCell(xlSheet, 48, iCol) ' 報告日
            If IsDate(sValue) Then '値がある場合
                sindanINFO.houkokuDate = getDatatoCell(xlSheet, 48, iCol)
            End If

            ' For motoType 1, rows 32 and 33 (iRow+28 and iRow+29) are read as Place2 and Bairitu.
            ' The other branch reads these same cells as YaneSita2 and YaneSita1. Column 5 is
            ' never read for this type.
            If motoType = 1 Then
                tINFOS.Place2 = getDatatoCell(xlSheet, 32, 2)    ' 所在地(フリガナ)
                If getDatatoCell(xlSheet, 33, 2) = "" Then
                    ' A blank cell defaults Bairitu to 30. A non-blank value is assigned without
                    ' the CInt used in the other branch.
                    tINFOS.Bairitu = 30                          '倍率(初期値30[cm])
                Else
                    tINFOS.Bairitu = getDatatoCell(xlSheet, 33, 2)  ' 倍率
                End If
                ' This early return gives the same True result as the end of the function; it only
                ' skips the column-5 block.
                getInfoSei_Data = True
                Exit Function

            Else
                ' YukaSita reads row 31, the same cell that already supplied FlJudge above.
                tINFOS.YukaSita = getDatatoCell(xlSheet, iRow + 27, iCol)
                tINFOS.YaneSita2 = getDatatoCell(xlSheet, iRow + 28, iCol)
                tINFOS.YaneSita1 = getDatatoCell(xlSheet, iRow + 29, iCol)
                tINFOS.Koumen2 = getDatatoCell(xlSheet, iRow + 30, iCol)
                tINFOS.Koumen1 = getDatatoCell(xlSheet, iRow + 31, iCol)

                ' The numeric building data sits in column 5, again starting at row 4, so KaiH1 is
                ' row 4 and the Bairitu cell is row 16.
                iCol = 5   '情報の列
                iRow = 4   '情報は4行目から
                ' Val reads the leading number and returns 0 for blank or non-numeric text. For
                ' example, "2.7m" yields 2.7, so these weights and heights never throw.
                tINFOS.KaiH1 = Val(getDatatoCell(xlSheet, iRow, iCol))      '一階階高
                tINFOS.KaiH2 = Val(getDatatoCell(xlSheet, iRow + 1, iCol))  '二階階高
                tINFOS.YaneJ = Val(getDatatoCell(xlSheet, iRow + 2, iCol))  '屋根重量
                tINFOS.GaihekiJ = Val(getDatatoCell(xlSheet, iRow + 3, iCol)) '外壁重量
                tINFOS.NaihekiJ = Val(getDatatoCell(xlSheet, iRow + 4, iCol)) '内壁重量
                tINFOS.YukaJ = Val(getDatatoCell(xlSheet, iRow + 5, iCol))  '床重量
                tINFOS.SekisaiJ = Val(getDatatoCell(xlSheet, iRow + 6, iCol)) '積載重量

                ' CInt rounds the Val result to the nearest even integer on a tie; for example,
                ' "2.5" becomes 2 and "3.5" becomes 4.
                tINFOS.NeedTHouhou = CInt(Val(getDatatoCell(xlSheet, iRow + 7, iCol)))
                ' There is no blank check here, unlike FlJudge, so this cell must hold text that
                ' CBool accepts or the exception reaches the Catch and the function returns False.
                tINFOS.chkDirect = CBool(getDatatoCell(xlSheet, iRow + 8, iCol))

                tINFOS.Place2 = getDatatoCell(xlSheet, iRow + 9, iCol)     ' 所在地(フリガナ)

                ' FlJudge is read again from column 5 and overwrites the value taken from column
                ' 2, row 31.
                If getDatatoCell(xlSheet, iRow + 10, iCol) = "" Then
                    tINFOS.FlJudge = False
                Else
                    tINFOS.FlJudge = CBool(getDatatoCell(xlSheet, iRow + 10, iCol))
                End If

                tINFOS.Joutai = getDatatoCell(xlSheet, iRow + 11, iCol) '項目 現在の状態
                If getDatatoCell(xlSheet, iRow + 12, iCol) = "" Then
                    tINFOS.Bairitu = 30                      ' 開口倍率初期値 30cm
                Else
                    ' CInt on the raw text accepts values such as "45" and throws on non-numeric
                    ' text, which ends the read in the Catch.
                    tINFOS.Bairitu = CInt(getDatatoCell(xlSheet, iRow + 12, iCol))
                End If
            End If

        Catch ex As Exception
            ' Fields assigned before the failing cell stay set on tINFOS and sindanINFO. Only the
            ' return value signals that the read was incomplete.
            C_Trace.LogOut("ER", "建物概要データ取得時にエラーが発生しました。詳細：" & ex.Message(), True)
            getInfoSei_Data = False
            Exit Function
        End Try

        getInfoSei_Data = True
    End Function

    '-------------------------------------------------------------------------------
    '   壁情報取得
    '   戻り値:True 取得ＯＫ,False 取得失敗
    '   機能:壁情報を取得する
    '   備考:
    '   作成: 2005/01/14
    '-------------------------------------------------------------------------------
    Private Function getKabe_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        ' Fresh DataSets and tables are created on every call and replace the previous globals, so
        ' earlier wall data is discarded rather than appended.
        Try

            'X方向の壁情報
            SWds_X1 = New DataSet("X1")
            SWdt_X1 = SWds_X1.Tables.Add("X1") '１階の壁情報DataTable
            SWds_Y1 = New DataSet("Y1")
            SWdt_Y1 = SWds_Y1.Tables.Add("Y1") '１階の壁情報DataTable
            SWds_N1 = New DataSet("N1")

            SWdt_N1 = SWds_N1.Tables.Add("N1") '１階の斜壁DataTable

            ' Each direction reads two column blocks into one table. The stCol 14 call must come
            ' first, because only that call adds the columns that the stCol 62 call then appends
            ' rows to.
            Call setKabeDetail(SWdt_X1, 5, xlSheet, 14)
            Call setKabeDetail(SWdt_X1, 5, xlSheet, 62)

            ' Y-direction walls start at row 78 and X at row 5. Each block holds at most 70 rows
            ' (5–74 and 78–147), so the blocks do not overlap.
            Call setKabeDetail(SWdt_Y1, 78, xlSheet, 14)
            Call setKabeDetail(SWdt_Y1, 78, xlSheet, 62)

            ' setFval runs once the first-floor X and Y tables are filled and before the slanted
            ' walls are read.
            Call setFval() ' F変数の計算

            ' The slanted-wall schema has to exist before setKabeDetail_N writes its named columns
            ' into the rows.
            Call setNwallSeiDt(SWdt_N1)
            Call setKabeDetail_N(SWdt_N1, 5, xlSheet, 110)

            ' Second-floor tables are built only when FlCnt equals 1; for any other value the X2,
            ' Y2 and N2 globals are not reassigned by this call.
            If tINFOS.FlCnt = 1 Then '２階建の場合
                'X方向の壁情報
                SWds_X2 = New DataSet("X2")
                ' The X2 and Y2 tables are added to SWds_X1 and SWds_Y1, alongside the first-floor
                ' tables. The new SWds_X2 and SWds_Y2 receive no table here, while N2 goes into
                ' its own SWds_N2.
                SWdt_X2 = SWds_X1.Tables.Add("X2") '２階の壁情報DataTable
                SWds_Y2 = New DataSet("Y2")
                SWdt_Y2 = SWds_Y1.Tables.Add("Y2") '２階の壁情報DataTable
                SWds_N2 = New DataSet("N2") '２階の斜壁DataSet
                SWdt_N2 = SWds_N2.Tables.Add("N2") '２階の斜壁DataTable

                ' Second-floor X walls start at row 151 and Y walls at row 224, giving row ranges
                ' of 151–220 and 224–293.
                Call setKabeDetail(SWdt_X2, 151, xlSheet, 14)

                Call setKabeDetail(SWdt_X2, 151, xlSheet, 62)

                Call setKabeDetail(SWdt_Y2, 224, xlSheet, 14)
                Call setKabeDetail(SWdt_Y2, 224, xlSheet, 62)


                Call setNwallSeiDt(SWdt_N2)
                ' Second-floor slanted walls start at row 78 in column 110, while the first floor
                ' uses row 5. Each block holds at most 30 rows, so the ranges are 5–34 and 78–107.
                Call setKabeDetail_N(SWdt_N2, 78, xlSheet, 110)

            End If

            ' reCalcWallData runs only after every wall table for the floors read in this call has
            ' been filled.
            Call reCalcWallData()

        Catch ex As Exception
            C_Trace.LogOut("ER", "壁情報取得時にエラーが発生しました。詳細：" & ex.Message(), True)
            getKabe_Data = False
            Exit Function
        End Try

        getKabe_Data = True
    End Function

    '-------------------------------------------------------------------------------
    '   壁情報明細取得
    '   機能:壁情報をDataTableに取得する
    '   備考:
    '   作成: 2005/01/14
    '-------------------------------------------------------------------------------
    Private Function setKabeDetail(ByVal dt As DataTable, ByVal stRow As Integer, ByVal xlSheet As Excel.Worksheet, ByVal stCol As Integer)
        ' Reads consecutive sheet rows into dt, one DataRow per wall, until a blank name cell or
        ' the 70-row limit is reached. Cells are read at offsets from stCol, except for the
        ' after-removal frame group and the extra Suji group, which use fixed columns.
        Dim dr As DataRow
        Dim iCol As Integer
        Dim d As Decimal
        iCol = stCol


        ' Because the schema is added only for stCol 14, calling this first with stCol 62 on a
        ' fresh table fails when the first row is written.
        If stCol = 14 Then
            Call setWallSeiDt(dt)
        End If

        ' The range covers 70 rows; for example, stRow 5 reads rows 5 through 74 at most.
        For i As Integer = stRow To stRow + 69

            ' The first blank name cell ends the block, so any rows after a gap are ignored.
            If getDatatoCell(xlSheet, i, iCol) = "" Then
                '空白の行の場合、抜ける
                Exit For
            End If


            dr = dt.NewRow
            ' Wname is an Int32 column, so a name cell that cannot convert to an integer throws
            ' here, and the exception propagates to getKabe_Data's Catch.
            dr("Wname") = getDatatoCell(xlSheet, i, iCol)
            ' With stCol 62, for example, Wx comes from column 63, W1code from column 65 and
            ' Jikucode from column 69.
            dr("Wx") = ketaMake(getDatatoCell(xlSheet, i, iCol + 1), 3)

            dr("Wy") = ketaMake(getDatatoCell(xlSheet, i, iCol + 2), 3)

            '仕上げ1
            dr("W1code") = getDatatoCell(xlSheet, i, iCol + 3)
            dr("W1name") = getDatatoCell(xlSheet, i, iCol + 4) '仕上げ名称を取得

            dr("W1pw") = ketaMake(getDatatoCell(xlSheet, i, iCol + 5), 1)
            dr("W1sw") = getDatatoCell(xlSheet, i, iCol + 6)

            '軸組(存在)
            dr("Jikucode") = getDatatoCell(xlSheet, i, iCol + 7).ToUpper()
            dr("Jikuname") = getDatatoCell(xlSheet, i, iCol + 8) '軸組名称を取得
            dr("Jikupw") = ketaMake(getDatatoCell(xlSheet, i, iCol + 9), 1)
            dr("Jikusw") = getDatatoCell(xlSheet, i, iCol + 10)
            dr("Jikuf") = getDatatoCell(xlSheet, i, iCol + 11)

            '軸組(撤去後)
            iCol = 126
            dr("Jikucode2") = getDatatoCell(xlSheet, i, iCol).ToUpper()
            dr("Jikuname2") = getDatatoCell(xlSheet, i, iCol + 1)
            dr("Jikupw2") = ketaMake(getDatatoCell(xlSheet, i, iCol + 2), 1)
            dr("Jikusw2") = getDatatoCell(xlSheet, i, iCol + 3)
            dr("Jikuf2") = getDatatoCell(xlSheet, i, iCol + 4)

            iCol = stCol
            '土壁
            dr("Dokabecode") = getDatatoCell(xlSheet, i, iCol + 12)
            dr("Dokabename") = getDatatoCell(xlSheet, i, iCol + 13) '土壁名称を追加
            dr("Dokabepw") = ketaMake(getDatatoCell(xlSheet, i, iCol + 14), 1)
            dr("Dokabesw") = getDatatoCell(xlSheet, i, iCol + 15)

            '仕上げ2

            dr("W2code") = getDatatoCell(xlSheet, i, iCol + 16)
            dr("W2name") = getDatatoCell(xlSheet, i, iCol + 17) '仕上げ名称を追加
            dr("W2pw") = ketaMake(getDatatoCell(xlSheet, i, iCol + 18), 1)
            dr("W2sw") = getDatatoCell(xlSheet, i, iCol + 19)

            '一般情報
            dr("Wlen") = ketaMake(getDatatoCell(xlSheet, i, iCol + 20), 3)
            ' An opening value that Val reads as zero, negative or non-numeric is stored as an
            ' empty string rather than as "0".
            If Val(getDatatoCell(xlSheet, i, iCol + 21)) > 0 Then
                dr("kaikou") = ketaMake(getDatatoCell(xlSheet, i, iCol + 21), 3)

            Else
                dr("kaikou") = ""
            End If

            If Val(getDatatoCell(xlSheet, i, iCol + 22)) > 0 Then
                dr("ko") = ketaMake(getDatatoCell(xlSheet, i, iCol + 22), 2)

            Else
                dr("ko") = ""
            End If

            dr("SumPw") = ketaMake(getDatatoCell(xlSheet, i, iCol + 23), 2)
            dr("SumSw") = ketaMake(getDatatoCell(xlSheet, i, iCol + 24), 2)
            dr("kiso") = getDatatoCell(xlSheet, i, iCol + 25)
            dr("yuka") = getDatatoCell(xlSheet, i, iCol + 26)

            ' A blank cell becomes "0.00", and a numeric cell is reformatted with two decimals, so
            ' "1.5" becomes "1.50". Non-numeric text is stored unchanged.
            If Len(getDatatoCell(xlSheet, i, iCol + 27)) > 0 Then
                If IsNumeric(getDatatoCell(xlSheet, i, iCol + 27)) Then
                    d = Val(getDatatoCell(xlSheet, i, iCol + 27))
                    dr("cf") = Format(d, "##0.00")
                Else
                    dr("cf") = getDatatoCell(xlSheet, i, iCol + 27)
                End If
            Else
                dr("cf") = "0.00"

            End If
            If Len(getDatatoCell(xlSheet, i, iCol + 28)) > 0 Then
                If IsNumeric(getDatatoCell(xlSheet, i, iCol + 28)) Then
                    d = Val(getDatatoCell(xlSheet, i, iCol + 28))
                    dr("cdw") = Format(d, "##0.00")
                Else
                    dr("cdw") = getDatatoCell(xlSheet, i, iCol + 28)
                End If
            Else
                dr("cdw") = "0.00"
            End If
            ' Unlike cf and cdw, pwi stores "0.00" for zero, negative or non-numeric input and
            ' never keeps the raw text.
            d = Val(getDatatoCell(xlSheet, i, iCol + 29))

            If d > 0 Then
                ' The schema names this column "Pwi", and DataRow lookup by name falls back to a
                ' case-insensitive match, so "pwi" reaches it.
                dr("pwi") = Format(d, "##0.00")
            Else
                dr("pwi") = "0.00"
            End If

            '後入れ仕上げスワップ
            dr("Swi") = getDatatoCell(xlSheet, i, iCol + 30)

            '数字情報
            dr("SujiIdx") = getDatatoCell(xlSheet, i, iCol + 31)


            'レッカー車情報
            dr("RekkaIdx") = getDatatoCell(xlSheet, i, iCol + 32)

            '無指定の場合
            If getDatatoCell(xlSheet, i, iCol + 33) = "" Then
                ' KoIdx is -1 when its own cell is blank, or when the opening cell (offset 21) is
                ' blank or exactly "0". Only otherwise is the sheet value kept.
                dr("KoIdx") = -1
            Else
                If getDatatoCell(xlSheet, i, iCol + 21) = "" Or getDatatoCell(xlSheet, i, iCol + 21) = "0" Then

                    '開口高さ設定
                    dr("KoIdx") = -1

                Else
                    '開口高さ設定
                    dr("KoIdx") = getDatatoCell(xlSheet, i, iCol + 33)
                End If
            End If

            '追加情報
            dr("SujiIdx2") = getDatatoCell(xlSheet, i, 131)
            ' The extra Suji fields are read from fixed columns 131–137, like the after-removal
            ' group, whichever stCol block is being read.
            dr("SujiL1") = getDatatoCell(xlSheet, i, 132)
            dr("SujiHo1") = getDatatoCell(xlSheet, i, 133)
            dr("SujiLd1") = getDatatoCell(xlSheet, i, 134)
            dr("SujiL2") = getDatatoCell(xlSheet, i, 135)
            dr("SujiHo2") = getDatatoCell(xlSheet, i, 136)
            dr("SujiLd2") = getDatatoCell(xlSheet, i, 137)
            ' A row is added only after all its fields are set, so an exception mid-row drops that
            ' row but keeps the rows already added.
            dt.Rows.Add(dr)
        Next
    End Function

    '-------------------------------------------------------------------------------
    '   斜め壁情報取得
    '   機能:斜め壁情報をDataTableに取得する
    '   備考:
    '   作成: 2005/01/14
    '-------------------------------------------------------------------------------
    Private Function setKabeDetail_N(ByVal dt As DataTable, ByVal stRow As Integer, ByVal xlSheet As Excel.Worksheet, ByVal stCol As Integer)
        ' Works like setKabeDetail for slanted walls, with a 30-row limit and a stop at the first
        ' blank number cell. It does not add columns itself, so setNwallSeiDt must already have
        ' run on dt.
        Dim dr As DataRow
        Dim iCol As Integer
        iCol = stCol

        For i As Integer = stRow To stRow + 29

            If getDatatoCell(xlSheet, i, iCol) = "" Then
                '空白の行の場合、抜ける
                Exit For
            End If

            dr = dt.NewRow
            ' Nno is an Int32 column, so a non-integer number cell throws here.
            dr("Nno") = getDatatoCell(xlSheet, i, iCol)
            dr("Xs") = ketaMake(getDatatoCell(xlSheet, i, iCol + 1), 3)
            dr("Ys") = ketaMake(getDatatoCell(xlSheet, i, iCol + 2), 3)
            dr("Xe") = ketaMake(getDatatoCell(xlSheet, i, iCol + 3), 3)
            dr("Ye") = ketaMake(getDatatoCell(xlSheet, i, iCol + 4), 3)
            dr("Wlen") = ketaMake(getDatatoCell(xlSheet, i, iCol + 5), 3)
            dr("X_xs") = ketaMake(getDatatoCell(xlSheet, i, iCol + 6), 3)
            dr("X_ys") = ketaMake(getDatatoCell(xlSheet, i, iCol + 7), 3)
            dr("X_Wlen") = ketaMake(getDatatoCell(xlSheet, i, iCol + 8), 3)
            dr("Y_xs") = ketaMake(getDatatoCell(xlSheet, i, iCol + 9), 3)
            dr("Y_ys") = ketaMake(getDatatoCell(xlSheet, i, iCol + 10), 3)
            dr("Y_Wlen") = ketaMake(getDatatoCell(xlSheet, i, iCol + 11), 3)
            dr("Sita") = getDatatoCell(xlSheet, i, iCol + 12)

            dt.Rows.Add(dr)
        Next
    End Function

    ''' <summary>
    ''' Only Wname is typed Int32; every other column holds text, so the readers store formatted
    ''' strings such as "1.50". An error, such as a duplicate column name when this is run twice on
    ''' one table, is shown through MsgBoxErr and not passed back to the caller.
    ''' </summary>
    Public Function setWallSeiDt(ByVal dt As DataTable)
        Try
            dt.Columns.Add("Wname", Type.GetType("System.Int32"))
            dt.Columns.Add("Wx", Type.GetType("System.String"))
            dt.Columns.Add("Wy", Type.GetType("System.String"))

            '仕上げ1
            dt.Columns.Add("W1code", Type.GetType("System.String"))
            dt.Columns.Add("W1name", Type.GetType("System.String")) '仕上げ1名称
            dt.Columns.Add("W1pw", Type.GetType("System.String"))
            dt.Columns.Add("W1sw", Type.GetType("System.String"))

            '軸組(存在)
            dt.Columns.Add("Jikucode", Type.GetType("System.String"))
            dt.Columns.Add("Jikuname", Type.GetType("System.String")) '軸組名称
            dt.Columns.Add("Jikupw", Type.GetType("System.String"))
            dt.Columns.Add("Jikusw", Type.GetType("System.String"))
            dt.Columns.Add("Jikuf", Type.GetType("System.String"))

            '軸組(撤去後)
            dt.Columns.Add("Jikucode2", Type.GetType("System.String"))
            dt.Columns.Add("Jikuname2", Type.GetType("System.String"))
            dt.Columns.Add("Jikupw2", Type.GetType("System.String"))
            dt.Columns.Add("Jikusw2", Type.GetType("System.String"))
            dt.Columns.Add("Jikuf2", Type.GetType("System.String"))

            '土壁
            dt.Columns.Add("Dokabecode", Type.GetType("System.String"))
            dt.Columns.Add("Dokabename", Type.GetType("System.String")) '土壁名称
            dt.Columns.Add("Dokabepw", Type.GetType("System.String"))
            dt.Columns.Add("Dokabesw", Type.GetType("System.String"))

            '仕上げ2
            dt.Columns.Add("W2code", Type.GetType("System.String"))
            dt.Columns.Add("W2name", Type.GetType("System.String")) '仕上げ名称
            dt.Columns.Add("W2pw", Type.GetType("System.String"))
            dt.Columns.Add("W2sw", Type.GetType("System.String"))

            '一般情報
            dt.Columns.Add("Wlen", Type.GetType("System.String"))
            dt.Columns.Add("kaikou", Type.GetType("System.String"))
            dt.Columns.Add("ko", Type.GetType("System.String"))
            dt.Columns.Add("SumPw", Type.GetType("System.String"))
            dt.Columns.Add("SumSw", Type.GetType("System.String"))
            dt.Columns.Add("kiso", Type.GetType("System.String"))
            dt.Columns.Add("yuka", Type.GetType("System.String"))
            dt.Columns.Add("cf", Type.GetType("System.String"))
            dt.Columns.Add("cdw", Type.GetType("System.String"))
            dt.Columns.Add("Pwi", Type.GetType("System.String"))
            '後入れ仕上げスワップ
            dt.Columns.Add("Swi", Type.GetType("System.String"))

            '数字情報
            dt.Columns.Add("SujiIdx", Type.GetType("System.String"))


            'レッカー車情報
            dt.Columns.Add("RekkaIdx", Type.GetType("System.String"))

            '開口高さ入力
            dt.Columns.Add("KoIdx", Type.GetType("System.String"))

            ' --　追加情報　--
            dt.Columns.Add("SujiIdx2", Type.GetType("System.String"))

            dt.Columns.Add("SujiL1", Type.GetType("System.String"))
            dt.Columns.Add("SujiHo1", Type.GetType("System.String"))
            dt.Columns.Add("SujiLd1", Type.GetType("System.String"))

            dt.Columns.Add("SujiL2", Type.GetType("System.String"))
            dt.Columns.Add("SujiHo2", Type.GetType("System.String"))
            dt.Columns.Add("SujiLd2", Type.GetType("System.String"))


        Catch ex As Exception
            MsgBoxErr("各階の壁耐力データ設定時にエラーが発生しました。" & _
                        "エラー詳細：" & ex.Message())
        End Try

    End Function

    ''' <summary>
    ''' Defines the slanted-wall schema: start and end coordinates, length, the X- and Y-projected
    ''' values, and Sita. Only Nno is numeric. As in setWallSeiDt, an error is shown through
    ''' MsgBoxErr and is not passed back to the caller.
    ''' </summary>
    Public Function setNwallSeiDt(ByVal dt As DataTable)
        Try
            dt.Columns.Add("Nno", Type.GetType("System.Int32"))
            dt.Columns.Add("Xs", Type.GetType("System.String"))
            dt.Columns.Add("Ys", Type.GetType("System.String"))
            dt.Columns.Add("Xe", Type.GetType("System.String"))
            dt.Columns.Add("Ye", Type.GetType("System.String"))
            dt.Columns.Add("Wlen", Type.GetType("System.String"))
            '斜め壁をX軸に分解した際の値
            dt.Columns.Add("X_xs", Type.GetType("System.String"))
            dt.Columns.Add("X_ys", Type.GetType("System.String"))
            dt.Columns.Add("X_Wlen", Type.GetType("System.String"))
            '斜め壁をY軸に分解した際の値
            dt.Columns.Add("Y_xs", Type.GetType("System.String"))
            dt.Columns.Add("Y_ys", Type.GetType("System.String"))
            dt.Columns.Add("Y_Wlen", Type.GetType("System.String"))
            dt.Columns.Add("Sita", Type.GetType("System.String"))


        Catch ex As Exception
            MsgBoxErr("各階の斜め壁データ設定時にエラーが発生しました。" & _
                        "エラー詳細：" & ex.Message())
        End Try

    End Function


    '-------------------------------------------------------------------------------
    '   柱情報取得
    '   戻り値:True 取得ＯＫ,False 取得失敗
    '   機能:柱情報を取得する
    '-------------------------------------------------------------------------------
    Private Function getHashira_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        ' Mirrors getKabe_Data for columns: new DataSets on each call, X rows from 5 and Y rows
        ' from 78 on the first floor, and rows 151 and 224 for the second floor when FlCnt equals
        ' 1. setFval runs again here after the first-floor column tables are filled.
        Try
            ' --- 柱情報取得　柱入力------ 

            'X方向の柱情報
            SCds_X1 = New DataSet("X1")
            SCdt_X1 = SCds_X1.Tables.Add("X1") '１階の柱情報DataTable
            SCds_Y1 = New DataSet("Y1")
            SCdt_Y1 = SCds_Y1.Tables.Add("Y1") '１階の柱情報DataTable

            Call setHashiraDetail(SCdt_X1, 5, xlSheet)
            Call setHashiraDetail(SCdt_Y1, 78, xlSheet)

            Call setFval() ' F変数の計算

            If tINFOS.FlCnt = 1 Then '２階建の場合
                'X方向の柱情報
                SCds_X2 = New DataSet("X2")
                ' As with the walls, the second-floor tables go into SCds_X1 and SCds_Y1, and the
                ' newly created SCds_X2 and SCds_Y2 hold no table here.
                SCdt_X2 = SCds_X1.Tables.Add("X2") '２階の柱情報DataTable
                SCds_Y2 = New DataSet("Y2")
                SCdt_Y2 = SCds_Y1.Tables.Add("Y2") '２階の柱情報DataTable

                Call setHashiraDetail(SCdt_X2, 151, xlSheet)
                Call setHashiraDetail(SCdt_Y2, 224, xlSheet)
            End If
        Catch ex As Exception
            ' On failure, the column globals keep whatever tables were created before the
            ' exception, and the caller sees only the False result.
            C_Trace.LogOut("ER", "柱情報取得時にエラーが発生しました。詳細：" & ex.Message(), True)
            getHashira_Data = False
            Exit Function
        End Try
        getHashira_Data = True
    End Function

End Module
