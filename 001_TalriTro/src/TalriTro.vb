' Implements a date-and-time picker control that shows one value as separate labels for era, year,
' month, day, weekday, a before/after sign, AM/PM, hour, minute and second. _SetVal draws the
' stored value _CurDt into those labels. _MakeDate goes the other way: it parses the label texts
' back into _CurDt, derives the era and weekday colour again and then calls _VCEvent. The Oz
' properties store layout and behaviour flags, and most of them call _Resize straight after. The
' sentinel date _NullDate stands for an empty value and shows as zeros. A holiday list read at
' construction colours the weekday red, as Sundays are; Saturdays are blue.
Imports System.Security.Permissions
Imports System.Text
Imports System.IO

Partial Public Class TalriTro
    Inherits System.Windows.Forms.UserControl

#Region "イベント"
    Private WithEvents _Hook As MyKeyMouseHook = New MyKeyMouseHook

    Public Event ValueChanged As ValueChangedEventHandler
    ''' <summary>
    ''' Shadows hides the base Control event, so a handler attached through a base-typed reference
    ''' does not receive the event declared here.
    ''' </summary>
    Public Shadows Event MouseEnter As MouseEnterEventHandler
    Public Shadows Event MouseLeave As MouseLeaveEventHandler
#End Region

#Region "コントロール特有のプロパティ"
    ''' <summary>
    ''' Every render reads this value; _NullDate in it means the control is empty.
    ''' </summary>
    Dim _CurDt As Date                 '日付
    ''' <summary>
    ''' Keys are dates with no time part, which is why every lookup passes _CurDt.Date.
    ''' </summary>
    Dim _HoliD As New Dictionary(Of Date, String)   '祝日の一覧
    Public Property Value() As Date  '現在の値
        Get
            Return _CurDt
        End Get
        Set(ByVal value As Date)
            Try
                ' Nothing here is the default Date. It is stored as _NullDate, which _SetVal
                ' shows as zeros.
                If value = Nothing Then
                    _CurDt = _NullDate

                Else
                    _CurDt = value

                End If

                ' Only _SetVal runs here, not _MakeDate, so setting Value redraws the labels
                ' without calling _VCEvent.
                _SetVal()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _BCol As Color                           '背景色
    Public Overloads Property BackColor() As Color  '背景色
        Get
            Return _BCol

        End Get
        Set(ByVal value As Color)
            Try
                ' Transparent is ignored and the previous colour stays; the colour goes to _FLP,
                ' not to the base BackColor.
                If value <> Color.Transparent Then
                    _BCol = value
                    _FLP.BackColor = _BCol
                End If


            Catch ex As Exception

                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _FCol As Color                                 '前景色
    Public Overloads Property ForeColor() As Color      '前景色
        Get
            Return _FCol

        End Get
        Set(ByVal value As Color)
            Try
                _FCol = value

                ' Only the era label takes this colour; the weekday label's colour is set
                ' separately by the holiday and weekend rules.
                _LD_Gen.ForeColor = _FCol

            Catch ex As Exception

                _LogOut(ex)

            End Try
        End Set
    End Property


    Dim _Fnt As New System.Drawing.Font("MS UI Gothic", 12, FontStyle.Regular)  'フォント
    Public Overloads Property Font() As System.Drawing.Font  'フォント
        Get
            Return MyBase.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Try
                ' The getter returns MyBase.Font, so _Fnt only records the last value; each label
                ' gets the font and _Resize then lays them out again.
                MyBase.Font = value
                _Fnt = value
                _LD_Gen.Font = value
                _LD_Y.Font = value
                _LD_Sep1.Font = value
                _LD_M.Font = value
                _LD_Sep2.Font = value
                _LD_D.Font = value
                _LD_Yobi.Font = value
                _LT_Plus.Font = value
                _LT_AM.Font = value
                _LT_H.Font = value
                _LT_Sep1.Font = value
                _LT_M.Font = value
                _LT_Sep2.Font = value
                _LT_S.Font = value

                _Resize()

            Catch ex As Exception

                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _HoliDCol As Boolean
    Public Property OzUseHolidayColor() As Boolean  '祝日の色を変えるか否か
        Get
            Return _HoliDCol

        End Get
        Set(ByVal value As Boolean)
            _HoliDCol = value

            ' This checks only the holiday list, so a Sunday is coloured black here until
            ' _SetVal or _MakeDate runs.
            If _HoliDCol AndAlso _HoliD.ContainsKey(_CurDt.Date) Then
                _LD_Yobi.ForeColor = Color.Red
            Else
                ' Saturdays also land here and turn black rather than blue.
                _LD_Yobi.ForeColor = Color.Black
            End If

        End Set
    End Property

    Dim _EnbChg As Boolean                            '変更可かどうか
    Public Property OzChangeable() As Boolean
        Get
            Return _EnbChg
        End Get
        Set(ByVal value As Boolean)
            Try
                _EnbChg = value

                ' Menus are attached by group (era, date parts, time parts, sign, AM/PM); with the
                ' flag off no label has a menu to change its value.
                If _EnbChg Then
                    _LD_Gen.ContextMenuStrip = _CMS_Gen
                    _LD_Y.ContextMenuStrip = _CMS_Day
                    _LD_M.ContextMenuStrip = _CMS_Day
                    _LD_D.ContextMenuStrip = _CMS_Day
                    _LT_H.ContextMenuStrip = _CMS_Time
                    _LT_M.ContextMenuStrip = _CMS_Time
                    _LT_S.ContextMenuStrip = _CMS_Time
                    _LT_Plus.ContextMenuStrip = _CMS_Plus
                    _LT_AM.ContextMenuStrip = _CMS_AM
                Else
                    _LD_Gen.ContextMenuStrip = Nothing
                    _LD_Y.ContextMenuStrip = Nothing
                    _LD_M.ContextMenuStrip = Nothing
                    _LD_D.ContextMenuStrip = Nothing
                    _LT_H.ContextMenuStrip = Nothing
                    _LT_M.ContextMenuStrip = Nothing
                    _LT_S.ContextMenuStrip = Nothing
                    _LT_Plus.ContextMenuStrip = Nothing
                    _LT_AM.ContextMenuStrip = Nothing
                End If

            Catch ex As Exception

                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _InpDt As Boolean                             '日付を入力するかどうか
    Public Property OzInputDate() As Boolean
        Get
            Return _InpDt
        End Get
        Set(ByVal value As Boolean)
            Try
                ' _MakeDate reads the date labels only when this is true; otherwise it takes the
                ' date from _BaseDt.
                _InpDt = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try

        End Set
    End Property

    Dim _InpTim As Boolean                            '時刻を入力するかどうか
    Public Property OzInputTime() As Boolean
        Get
            Return _InpTim
        End Get
        Set(ByVal value As Boolean)
            Try
                ' When false, _MakeDate forces the time to 00:00:00 whatever the time labels show.
                _InpTim = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _EnbY As Boolean                           '年を入力可かどうか
    Public Property OzEnableYear() As Boolean
        Get
            Return _EnbY
        End Get
        Set(ByVal value As Boolean)
            Try
                _EnbY = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _EnbM As Boolean                           '月を入力可かどうか
    Public Property OzEnableMonth() As Boolean
        Get
            Return _EnbM
        End Get
        Set(ByVal value As Boolean)
            Try
                _EnbM = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _EnbD As Boolean                           '日を入力可かどうか
    Public Property OzEnableDay() As Boolean
        Get
            Return _EnbD
        End Get
        Set(ByVal value As Boolean)
            Try
                _EnbD = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _EnbH As Boolean                           '時を入力可かどうか
    Public Property OzEnableHour() As Boolean
        Get
            Return _EnbH
        End Get
        Set(ByVal value As Boolean)
            Try
                _EnbH = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _EnbMin As Boolean                         '分を入力可かどうか
    Public Property OzEnableMinute() As Boolean
        Get
            Return _EnbMin
        End Get
        Set(ByVal value As Boolean)
            Try
                _EnbMin = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _EnbS As Boolean                           '秒を入力可かどうか
    Public Property OzEnableSecond() As Boolean
        Get
            Return _EnbS
        End Get
        Set(ByVal value As Boolean)
            Try
                _EnbS = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _EnbPls As Boolean
    Public Property OzEnablePlus() As Boolean           'NOWより前かアト化表示するか
        Get
            Return _EnbPls
        End Get
        Set(ByVal value As Boolean)
            Try
                ' _SetVal uses this for the sign label and _MakeDate uses it to read the sign
                ' back; the setter only calls _Resize, so the sign shown changes at the next
                ' _SetVal.
                _EnbPls = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _12H As Boolean
    Public Property Oz12H() As Boolean              '12時間表記にするか
        Get
            Return _12H
        End Get
        Set(ByVal value As Boolean)
            Try
                ' _SetVal uses this to show AM/PM and subtract 12 from afternoon hours, and
                ' _MakeDate adds the 12 back; the current labels are not redrawn here.
                _12H = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _CurGen As String                                    '現在の元号
    Public Property OzEra() As String
        Get
            Return _CurGen
        End Get
        Set(ByVal value As String)

            Try
                ' One-letter codes are matched in any case, so "H" stores 平. Any other text, such
                ' as "昭", is stored as given. A Nothing value throws on ToLower, is logged, and
                ' leaves _CurGen unchanged. Only "西" sticks, because _SetVal and _MakeDate replace
                ' every other value with the era derived from the date.
                Dim str As String = value.ToLower

                If str = "m" Then
                    value = "明"

                ElseIf str = "t" Then
                    value = "大"

                ElseIf str = "s" Then
                    value = "昭"

                ElseIf str = "h" Then
                    value = "平"

                ElseIf str = "r" Then
                    value = "令"

                ElseIf str = "g" Then
                    value = "西"

                End If

                _CurGen = value
                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _YLen As Integer                          '年の桁数
    Public Property OzYearLength() As Integer
        Get
            Return _YLen
        End Get
        Set(ByVal value As Integer)
            Try
                ' Only 4 is treated specially, and only for the Western year; any other value
                ' shows and reads a two-digit Western year.
                _YLen = value

                _Resize()

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _BaseDt As Date                     '基本日
    Public Property OzBaseDate() As Date
        Get
            Return _BaseDt
        End Get
        Set(ByVal value As Date)
            Try
                ' Used for the sign in _SetVal and as the date source in _MakeDate when date input
                ' is off; setting it does not redraw anything.
                _BaseDt = value

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Public Property OzPlusMinus() As String                      'OzEnablePLusで表記する文字
        Get
            Return _LT_Plus.Text

        End Get
        Set(ByVal value As String)
            Try
                ' _SetVal overwrites this text with "-", "+", "･" or blank, so a value set here
                ' lasts only until the next render.
                _LT_Plus.Text = value

            Catch ex As Exception
                _LogOut(ex)

            End Try
        End Set
    End Property

    Dim _MeName As String
    Overloads Property Name() As String
        Get
            Return _MeName
        End Get
        Set(ByVal value As String)
            ' Overloads hides the base Name, so the value is kept only in _MeName and Control.Name
            ' is not changed.
            _MeName = value

        End Set
    End Property

#End Region

    ''' <summary>
    ''' Set to 1900/01/01 in the constructor; _GetGen and _GetNen return "" and 0 for any year up to
    ''' 1900, so this date has no era.
    ''' </summary>
    Private _NullDate As Date      'Nullの場合の日付 

#Region "コンストラクタ/デストラクタ"
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Try
            ' An empty _CurGen is not "西", so the first _SetVal derives the era from the date.
            _CurGen = ""
            _LD_Gen.Text = ""
            _LD_Y.Text = "2000"
            _LD_M.Text = "00"
            _LD_D.Text = "00"
            _LD_Yobi.Text = ""
            _LT_Plus.Text = ""
            _LT_AM.Text = ""
            _LT_H.Text = "00"
            _LT_M.Text = "00"
            _LT_S.Text = "00"

            _NullDate = DateValue("1900/01/01")


            'フォントによる影響を抑える
            _LD_Gen.AutoSize = False
            _LD_Y.AutoSize = False
            _LD_Sep1.AutoSize = False
            _LD_M.AutoSize = False
            _LD_Sep2.AutoSize = False
            _LD_D.AutoSize = False
            _LD_Yobi.AutoSize = False
            _LT_Plus.AutoSize = False
            _LT_AM.AutoSize = False
            _LT_H.AutoSize = False
            _LT_Sep1.AutoSize = False
            _LT_M.AutoSize = False
            _LT_Sep2.AutoSize = False
            _LT_S.AutoSize = False

            ' Each setter below runs _Resize, and Value = Now renders through _SetVal; the holiday
            ' list is only read after all of these, so those early renders see an empty list.
            OzChangeable = True
            Oz12H = False
            OzBaseDate = Today
            OzInputDate = True
            OzInputTime = True
            OzEnableYear = True
            OzEnableMonth = True
            OzEnableDay = True
            OzEnableHour = True
            OzEnableMinute = True
            OzEnableSecond = True
            OzEnablePlus = False
            OzUseHolidayColor = True
            OzYearLength = 4
            Font = New Font("MS UI Gothic", 12, FontStyle.Regular)
            Value = Now
            BackColor = Color.White
            ForeColor = Color.Black

            _CurPos = 0

            '値のセット
            _SetVal()
            ' Draws and lays out once more after every flag holds its default.
            _Resize()


            '祝日の取得
            If File.Exists("Holiday.txt") Then
                ' The relative path is resolved against the current directory, and the file is
                ' read as code page 932. Each non-blank line is "date name" split on a space. A
                ' line without a space, a date DateValue cannot parse, or a duplicate date
                ' (Dictionary.Add) throws. The outer Catch logs it, and the rest of the file is
                ' not read.
                Using sr As StreamReader = New StreamReader("Holiday.txt", System.Text.Encoding.GetEncoding(932))
                    Dim str As String
                    Dim ss() As String

                    ' Peek returns -1 at end of stream, which ends the loop.
                    While sr.Peek() >= 0
                        str = Trim(sr.ReadLine())

                        If str <> "" Then
                            ss = str.Split(" "c)
                            _HoliD.Add(DateValue(ss(0)), ss(1))
                        End If
                    End While
                End Using
            End If

        Catch ex As Exception
            _LogOut(ex)

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' 値をセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub _SetVal()
        Try
            ' Both the default Date and the sentinel count as empty and are shown as zeros.
            If _CurDt = Nothing OrElse _CurDt = _NullDate Then

                ' The placeholder matches the year width; the era label keeps whatever text it
                ' had.
                If _CurGen = "西" AndAlso _YLen = 4 Then
                    _LD_Y.Text = "0000"
                Else
                    _LD_Y.Text = "00"
                End If

                _LD_M.Text = "00"
                _LD_D.Text = "00"
                _LD_Yobi.Text = " "
                _LT_Plus.Text = " "
                _LT_AM.Text = ""
                _LT_H.Text = "00"
                _LT_M.Text = "00"
                _LT_S.Text = "00"
            Else
                If _CurGen = "西" Then
                    _LD_Gen.Text = _CurGen
                    If _YLen = 4 Then
                        _LD_Y.Text = _CurDt.Year.ToString
                    Else
                        ' Keeps the last two digits of the four-digit year, for example 2024 gives
                        ' "2024".Substring(2, 2) = "24".
                        _LD_Y.Text = _CurDt.Year.ToString("0000").Substring(2, 2)

                    End If
                Else
                    ' Any era other than 西 is replaced by the one derived from the date, for
                    ' example 1989/01/07 gives 昭 and "64", and 2024/03/15 gives 令 and "06".
                    _CurGen = _GetGen(_CurDt)
                    _LD_Gen.Text = _CurGen
                    _LD_Y.Text = _GetNen(_CurDt).ToString("00")

                End If


                _LD_M.Text = _CurDt.Month.ToString("00")
                _LD_D.Text = _CurDt.Day.ToString("00")
                ' "ddd" gives the abbreviated weekday name of the current culture.
                _LD_Yobi.Text = _CurDt.ToString("ddd")

                '土日と祝日の色（_MakeDate と同じ）
                If _HoliDCol AndAlso (_HoliD.ContainsKey(_CurDt.Date) OrElse _CurDt.DayOfWeek = DayOfWeek.Sunday) Then
                    _LD_Yobi.ForeColor = Color.Red

                ElseIf _HoliDCol AndAlso _CurDt.DayOfWeek = DayOfWeek.Saturday Then
                    _LD_Yobi.ForeColor = Color.Blue

                Else
                    _LD_Yobi.ForeColor = Color.Black
                End If

                _LT_Plus.Text = ""
                If _EnbPls Then
                    ' Only the date part of the value is compared, against _BaseDt as stored; with
                    ' base 2024/03/15 a value of 2024/03/14 10:00 shows "-", and any time on
                    ' 2024/03/15 shows "･".
                    If _CurDt.Date < _BaseDt Then
                        _LT_Plus.Text = "-"

                    ElseIf _CurDt.Date > _BaseDt Then
                        _LT_Plus.Text = "+"

                    Else
                        _LT_Plus.Text = "･"

                    End If
                Else
                    _LT_Plus.Text = ""
                End If

                If _12H Then
                    ' Noon counts as PM, so 12:xx shows PM with hour "00", and midnight shows AM
                    ' "00".
                    If _CurDt.Hour < 12 Then
                        _LT_AM.Text = "AM"
                    Else
                        _LT_AM.Text = "PM"

                    End If
                Else
                    _LT_AM.Text = ""
                End If

                ' In 12-hour mode hours 12 to 23 show 12 less, as _ValChg writes them and _MakeDate
                ' reads them back with PM.
                If _12H AndAlso _CurDt.Hour >= 12 Then
                    _LT_H.Text = (_CurDt.Hour - 12).ToString("00")
                Else
                    _LT_H.Text = _CurDt.Hour.ToString("00")
                End If
                _LT_M.Text = _CurDt.Minute.ToString("00")
                _LT_S.Text = _CurDt.Second.ToString("00")
            End If

        Catch ex As Exception
            _LogOut(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 日付をセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub _MakeDate()
        Try
            ' With implicit conversion the label texts are turned into Integers; a non-numeric
            ' text throws InvalidCastException, the Catch logs it, and _CurDt is left unchanged
            ' with no _VCEvent call.
            Dim d As Integer
            Dim mon As Integer
            Dim h As Integer
            Dim mi As Integer
            Dim s As Integer
            Dim y As Integer

            If _InpDt Then
                mon = _LD_M.Text
                d = _LD_D.Text

                h = _LT_H.Text
                mi = _LT_M.Text
                s = _LT_S.Text

                If _CurGen = "西" Then
                    If _YLen = 4 Then
                        y = _LD_Y.Text
                    Else
                        ' Two-digit Western years are always read as 2000s, for example "24"
                        ' becomes 2024.
                        y = "20" & _LD_Y.Text
                    End If

                Else
                    y = _LD_Y.Text
                    ' The era year is turned into a Western year by adding an offset, for example
                    ' 平 05 gives 1993 and 昭 64 gives 1989; with an empty or unknown era nothing is
                    ' added.
                    Select Case _CurGen
                        Case "明"
                            y = y + 1867
                        Case "大"
                            y = y + 1911
                        Case "昭"
                            y = y + 1925
                        Case "平"
                            y = y + 1988
                        Case "令"
                            y = y + 2018
                    End Select

                End If

            Else
                ' Without date input the date comes from _BaseDt, moved by the sign: "+" gives the
                ' next day, "-" the day before, anything else the base day itself.
                If _EnbPls Then
                    If _LT_Plus.Text = "+" Then
                        _CurDt = DateAdd(DateInterval.Day, 1, _BaseDt)
                    ElseIf _LT_Plus.Text = "-" Then
                        _CurDt = DateAdd(DateInterval.Day, -1, _BaseDt)
                    Else
                        _CurDt = _BaseDt

                    End If

                Else
                    _CurDt = _BaseDt

                End If
                y = _CurDt.Year
                mon = _CurDt.Month
                d = _CurDt.Day

            End If

            If _InpTim Then
                If _12H AndAlso _LT_AM.Text = "PM" Then
                    ' String plus Integer adds numerically, so PM with "03" gives 15; AM with "00"
                    ' gives 0.
                    h = _LT_H.Text + 12
                Else
                    h = _LT_H.Text

                End If
                mi = _LT_M.Text
                s = _LT_S.Text
            Else
                h = 0
                mi = 0
                s = 0


            End If


            ' The zero month and day written for an empty value parse back to the sentinel, and
            ' _VCEvent still runs for it.
            If y = 0 OrElse mon = 0 OrElse d = 0 Then
                _CurDt = _NullDate
            Else

                ' The date is built from a "y/m/d" string, so an impossible day such as 2023/2/30
                ' throws, is logged, and skips the event; the time is then added as offsets.
                Dim dt As Date = DateValue(y.ToString & "/" & mon.ToString & "/" & d.ToString)

                dt = dt.AddHours(h)
                dt = dt.AddMinutes(mi)
                _CurDt = dt.AddSeconds(s)

                ' The era is taken again from the resulting date, so a year past the end of an era
                ' moves into the next one. For example, 平成 31/05/01 gives 2019/05/01, which shows
                ' as 令和 01, mark and year alike.
                If _CurGen <> "西" Then
                    _CurGen = _GetGen(_CurDt)
                    _LD_Gen.Text = _CurGen
                    _LD_Y.Text = _GetNen(_CurDt).ToString("00")
                End If

                ' Only the weekday text depends on the label being visible; the colour below is
                ' set in both cases.
                If _LD_Yobi.Visible Then
                    _LD_Yobi.Text = _CurDt.ToString("ddd")
                End If

                '土日と祝日の色
                If _HoliDCol AndAlso (_HoliD.ContainsKey(_CurDt.Date) OrElse _CurDt.DayOfWeek = DayOfWeek.Sunday) Then
                    _LD_Yobi.ForeColor = Color.Red

                ElseIf _HoliDCol AndAlso _CurDt.DayOfWeek = DayOfWeek.Saturday Then
                    _LD_Yobi.ForeColor = Color.Blue

                Else
                    _LD_Yobi.ForeColor = Color.Black
                End If

            End If

            ' Reached only when no step above threw, and then for both a real date and the
            ' sentinel.
            _VCEvent()

        Catch ex As Exception
            _LogOut(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 元号を取得
    ''' </summary>
    ''' <param name="tday"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _GetGen(ByVal tday As Date) As String
        Try
            Dim gen As Integer
            Dim genh As String()

            ' Years up to 1900, including the sentinel, have no era mark.
            If tday.Year <= 1900 Then
                _GetGen = ""
                Exit Function
            End If

            ' Dates from 2019/05/01 on are given 令 directly, without asking JCal.
            If tday >= DateValue("2019/05/01") Then
                _GetGen = "令"
                Exit Function
            End If

            If tday.Year <> 0 AndAlso tday.Month <> 0 AndAlso tday.Day <> 0 Then

                ' Era numbers 1 to 4 from JCal.GetEra map to 明, 大, 昭 and 平 in that order; any
                ' other number gives "西".
                gen = JCal.GetEra(tday)
                genh = New String() {"明", "大", "昭", "平", "令"}

                If gen >= 1 AndAlso gen <= 4 Then
                    _GetGen = genh(gen - 1)
                Else
                    _GetGen = "西"
                End If
            Else
                _GetGen = ""
            End If


        Catch ex As Exception
            ' On failure the era is empty, which _MakeDate treats as adding no offset to the year.
            _LogOut(ex)
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' 年を取得
    ''' </summary>
    ''' <param name="tday"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _GetNen(ByVal tday As Date) As Integer
        Dim gen As Integer

        Try
            If tday.Year <= 1900 Then
                _GetNen = 0
                Exit Function
            End If

            If tday >= DateValue("2019/05/01") Then
                ' The 令和 year counts from 2019 as 1, so 2024 gives 6.
                _GetNen = tday.Year - 2018 '令和
                Exit Function
            End If

            If tday.Year <> 0 AndAlso tday.Month <> 0 AndAlso tday.Day <> 0 Then

                ' For eras 1 to 4 the year within the era comes from JCal.GetYear; otherwise the
                ' plain Western year is returned.
                gen = JCal.GetEra(tday)
                Select Case gen
                    Case 1, 2, 3, 4

                        _GetNen = JCal.GetYear(tday)
                    Case Else
                        _GetNen = tday.Year
                End Select
            Else
                _GetNen = 0

            End If


        Catch ex As Exception
            _LogOut(ex)
            ' On failure the function returns 0.
            Return 0
        End Try
    End Function

End Class
