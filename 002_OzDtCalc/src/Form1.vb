Public Class Form1

    '----------------------
    ' フォームのLoadイベント
    '----------------------
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 日付
        _DTP1.Value = Today
        _DTP2.Value = Today

        ' ＋－ラジオボタン
        _RB_Plus.Checked = True     ' 「＋」

        ' 年月日ＵＤ  
        _UD_Y.Value = 0
        _UD_M.Value = 0
        _UD_D.Value = 0

        ' 計算結果
        _TB_T.Text = "0"


    End Sub

    '-----------------------------
    ' OzDTPのMouseEnterイベント
    '-----------------------------
    Private Sub _DTP_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _DTP1.MouseEnter, _DTP2.MouseEnter
        CType(sender, TalriTro.TalriTro).Select()
    End Sub

    '-----------------------------
    ' OzDTPのMouseLeaveイベント
    '-----------------------------
    Private Sub _DTP_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _DTP1.MouseLeave, _DTP2.MouseLeave
        ' Do nothing
    End Sub

    '-----------------------------
    ' OzDTPのValueChangedイベント
    '-----------------------------
    Private Sub _DTP_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _DTP1.ValueChanged, _DTP2.ValueChanged

        Dim FROM_Date As Date
        Dim TO_BASE_Date As Date
        Dim TO_Date As Date
        Dim XDTP As Integer 'どちらのDTPから呼ばれたか

        Try

            ' _DTP1なら1、_DTP2なら2で返す
            If CType(sender, TalriTro.TalriTro).Name.EndsWith("1") Then
                XDTP = 1
            Else
                XDTP = 2
            End If

            ' ＋－ラジオボタンを強制的に「＋」へ変更
            _RB_Plus.Checked = True

            ' 年月日ＵＤを初期化
            _UD_Y.Value = 0
            _UD_M.Value = 0
            _UD_D.Value = 0

            ' 計算結果（データ日数）を初期化
            _TB_T.Text = "0"

            ' 旧暦表示を初期化
            _L_Edu.Text = ""

            ' ２つのＤＴＰ.Valueが日付に変換できない、または計算中（2重起動防止）なら処理終了
            If IsDate(_DTP1.Value) = False OrElse IsDate(_DTP2.Value) = False OrElse _nop Then
                ' The fields are cleared before this check, so a call stopped by _nop still leaves
                ' them at zero.
                Exit Sub
            End If

            ' 2重起動防止（_nop=True: 計算中）
            _nop = True

            ' ＤＴＰ1.Value ＞ ＤＴＰ2.Value 
            '  OR 
            ' ＤＴＰ1.Value ＝ ＤＴＰ2.Value なら...
            FROM_Date = _DTP1.Value
            ' The comparison and the total use full values with time; the year, month and day
            ' steps use the date part only.
            TO_Date = _DTP2.Value
            If TO_Date <= FROM_Date Then
                ' The picker just changed is set back to the other one, so the start never ends up
                ' after the end; equal dates keep every result at zero.
                If XDTP = 1 Then
                    _DTP1.Value = _DTP2.Value
                Else
                    _DTP2.Value = _DTP1.Value
                End If
                ' Finally still runs and clears _nop after this exit.
                Exit Sub
            End If

            '-------------------------------------------------------------------------
            ' ① 年数（年差）をデータ日数設定
            _UD_Y.Value = DateDiff(DateInterval.Year, FROM_Date.Date, TO_Date.Date)

            ' 年数が確定した時点で、デバッグ印字
            Debug.WriteLine(FROM_Date.Date.ToString & " " & TO_Date.Date.ToString & " " & _UD_Y.Value.ToString)

            '-------------------------------------------------------------------------
            ' ② 月数（月差）をデータ日数設定
            TO_BASE_Date = DateAdd(DateInterval.Year, _UD_Y.Value, FROM_Date.Date)
            ' DateDiff counts year boundaries, so a year comes off when the anniversary in TO's
            ' year is still ahead. Example: 2020/5/10 to 2023/3/1 gives 3, but base 2023/5/10 is
            ' later, so 2 years from 2022/5/10. The base is FROM plus the years with DateAdd, as
            ' 計算 adds them, so FROM's 2/29 stands as 2/28 in a common year.
            If TO_BASE_Date > TO_Date Then
                TO_BASE_Date = DateAdd(DateInterval.Year, _UD_Y.Value - 1, FROM_Date.Date)
                _UD_Y.Value -= 1
            End If
            ' This counts month boundaries only; step 3 takes one off when TO's day is before
            ' FROM's day.
            _UD_M.Value = DateDiff(DateInterval.Month, TO_BASE_Date.Date, TO_Date.Date)

            '-------------------------------------------------------------------------
            ' 年月が確定した時点で、デバッグ印字
            Debug.WriteLine(TO_BASE_Date.Date.ToString & " " & TO_Date.Date.ToString & " " & _UD_Y.Value.ToString & " " & _UD_M.Value.ToString)

            '-------------------------------------------------------------------------
            ' ③ 日数（日差）をデータ日数設定
            TO_BASE_Date = DateAdd(DateInterval.Month, _UD_M.Value, DateAdd(DateInterval.Year, _UD_Y.Value, FROM_Date.Date))
            ' Example continued: months is 10, base 2023/3/10 is after 2023/3/1, so it moves to
            ' 2023/2/10, months becomes 9 and days 19. The base adds the months after the years,
            ' as 計算 does, so 1/31 to 4/15 gives base 4/30, then 3/31, 2 months and 15 days.
            If TO_BASE_Date > TO_Date Then
                TO_BASE_Date = DateAdd(DateInterval.Month, _UD_M.Value - 1, DateAdd(DateInterval.Year, _UD_Y.Value, FROM_Date.Date))
                _UD_M.Value -= 1
                If _UD_M.Value = -1 Then
                    _UD_Y.Value -= 1
                    _UD_M.Value = 12
                End If
            End If
            _UD_D.Value = DateDiff(DateInterval.Day, TO_BASE_Date.Date, TO_Date.Date)

            '-------------------------------------------------------------------------
            ' 年月日が確定した時点で、デバッグ印字
            Debug.WriteLine(TO_BASE_Date.Date.ToString & " " & TO_Date.Date.ToString & " " & _UD_Y.Value.ToString & " " & _UD_M.Value.ToString & " " & _UD_D.Value.ToString)
            Debug.WriteLine(" ")

            '-------------------------------------------------------------------------
            ' ④ 計算結果（データ日数）に経過日数を設定
            _TB_T.Text = DateDiff(DateInterval.Day, FROM_Date, TO_Date).ToString

        Catch ex As Exception
            ' 計算できなかったことを知らせる（年数が年ＵＤの上限を超えた時など）
            MessageBox.Show(ex.Message, Me.Text)

        Finally
            ' 2重起動防止を解除（_nop=False）
            _nop = False
        End Try

    End Sub


    '------------------
    ' 計算ボタンクリック
    '------------------
    Private Sub _B_Do_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _B_Do.Click

        ' 年月日が数値ではない項目がある場合、処理終了
        If IsNumeric(_UD_Y.Text) = False OrElse _
           IsNumeric(_UD_M.Text) = False OrElse _
           IsNumeric(_UD_D.Text) = False Then
            Exit Sub
        End If

        ' Years, months and days are applied in that order; DateAdd keeps a month end inside a
        ' shorter month, so 2023/1/31 plus 1 month and 1 day gives 2023/2/28, then 2023/3/1.
        If _RB_Plus.Checked = True Then
            '開始日に加算

            ' 開始日 に　年数　を加算
            _DTP2.Value = DateAdd(DateInterval.Year, CInt(_UD_Y.Value), _DTP1.Value)

            ' 開始日 に　月数　を加算
            _DTP2.Value = DateAdd(DateInterval.Month, CInt(_UD_M.Value), _DTP2.Value)

            ' 開始日 に　日数　を加算
            _DTP2.Value = DateAdd(DateInterval.Day, CInt(_UD_D.Value), _DTP2.Value)

        Else
            '終了日から減算

            ' 終了日 から　年数　を減算
            _DTP1.Value = DateAdd(DateInterval.Year, CInt(_UD_Y.Value) * -1, _DTP2.Value)

            ' 終了日 から　月数　を減算
            _DTP1.Value = DateAdd(DateInterval.Month, CInt(_UD_M.Value) * -1, _DTP1.Value)

            ' 終了日 から　日数　を減算
            _DTP1.Value = DateAdd(DateInterval.Day, CInt(_UD_D.Value) * -1, _DTP1.Value)

        End If

        ' 経過日数（ルーチン）
        _TB_T.Text = DateDiff(DateInterval.Day, _DTP1.Value, _DTP2.Value).ToString

    End Sub

End Class
