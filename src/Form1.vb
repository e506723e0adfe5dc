''' <summary>
''' Converts between Japanese era years and Western years, and shows how many years before the
''' current year the result lies. On load, rows are read from nenpyo.data into dbRecord starting at
''' index 1. Each row holds a Western year, an era name, a year within that era and an optional era
''' that begins in that year. Pressing Enter in warekiTextBox runs wsConvert, and pressing Enter in
''' seirekiTextBox runs swConvert. Both scan that shared table, and use arithmetic for Heisei and
''' Reiwa years outside it.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ' アプリケーションのメイン エントリ ポイントは、シェアード メソッド Main
    ' にあります。

    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub


    ''' <summary>
    ''' One table row; swConvert shows a non-empty dbGengo2 as that era's first year (元年) after the
    ''' row's own era and year.
    ''' </summary>
    Public Structure db_Record
        Dim dbSeireki As Integer
        Dim dbGengo As String
        Dim dbNen As Integer
        Dim dbGengo2 As String
    End Structure
    Dim dbRecord(500) As db_Record
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim no As Integer
        '変数を初期化
        clear()
        'データーベースに接続
        FileOpen(1, "nenpyo.data", OpenMode.Input, OpenAccess.Default, OpenShare.Default)
        Do Until EOF(1)
            ' The counter is raised before each read, so rows start at index 1 and index 0 stays
            ' empty; both lookups scan indices 1 to 500.
            no = no + 1
            '年号を読み込む
            Input(1, dbRecord(no).dbSeireki)
            Input(1, dbRecord(no).dbGengo)
            Input(1, dbRecord(no).dbNen)
            Input(1, dbRecord(no).dbGengo2)
        Loop
        FileClose(1)
    End Sub
    Private Sub warekiTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles warekiTextBox.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            ' 元 stands for an era's first year; any other text must parse to a positive number, so
            ' zero, negative or non-numeric input is ignored and the key is not marked handled.
            If warekiTextBox.Text = "元" Or Val(warekiTextBox.Text) > 0 Then
                wsConvert()
                e.Handled = True
            End If
        End If
    End Sub
    Function wsConvert()
        Dim nendo As Integer, i As Integer
        Dim gengo As String, nenHenkan As Integer, maeCnt As Integer
        Dim gengoChk As Boolean
        gengoChk = False
        ' Current year, from which the found Western year is subtracted to give how many years
        ' ago.
        maeCnt = Year(Today)
        gengo = gengoComboBox.Text
        If warekiTextBox.Text = "元" Then
            nendo = 1
        Else
            nendo = Val(warekiTextBox.Text)
            If nendo = 0 Then
                MsgBox("入力値が正しくありません。")
                Exit Function
            End If
        End If
        'データベースから西暦年号をひきだしてwsTextBoxに表示
        For i = 1 To 500
            If dbRecord(i).dbGengo = gengo Then
                gengoChk = True
                ' A year-1 request takes its Western year from the row just before the era's
                ' year-2 row, unless a matching year-1 row for that era is met first.
                If nendo = 1 And dbRecord(i).dbNen = 2 Then
                    wsTextBox.Text = CStr(dbRecord(i - 1).dbSeireki)
                    wsNenMae.Text = CStr(maeCnt - dbRecord(i - 1).dbSeireki)
                    Exit Function
                End If
                If dbRecord(i).dbNen = nendo Then
                    wsTextBox.Text = CStr(dbRecord(i).dbSeireki)
                    wsNenMae.Text = CStr(maeCnt - dbRecord(i).dbSeireki)
                    Exit Function
                End If
            End If
        Next i
        'dbrecordが平成のあたりでは年号がのっていないので計算で算出
        If gengo = "平成" And nendo <= 31 Then
            ' Heisei years are computed, not looked up, e.g. Heisei 17 gives 17 + 1988 = 2005; Heisei ended in its year 31.
            nenHenkan = nendo + 1988
            wsTextBox.Text = Str(nenHenkan)
            wsNenMae.Text = CStr(maeCnt - nenHenkan)
            Exit Function
        End If
        ' The message appears only if the era name was found in the table; an unknown era other
        ' than Heisei leaves the result boxes unchanged.
        If gengoChk = True Then
            MsgBox("その元号では" & CStr(nendo) & "年はありません。")
        End If
    End Function
    ''' <summary>
    ''' Empties the four input and result boxes at load; the years-ago boxes are left as they are.
    ''' </summary>
    Function clear()
        warekiTextBox.Text = ""
        seirekiTextBox.Text = ""
        wsTextBox.Text = ""
        swTextBox.Text = ""
    End Function
    Private Sub seirekiTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles seirekiTextBox.KeyPress
        ' Zero, negative or non-numeric years are ignored.
        If e.KeyChar = ControlChars.Cr And Val(seirekiTextBox.Text) > 0 Then
            swConvert()
            e.Handled = True
        End If
    End Sub


    Function swConvert()
        Dim i As Integer, nenHenkan As Integer
        Dim setteiNen As Integer, gengo As String
        Dim maeCnt As Integer
        maeCnt = Year(Today)
        setteiNen = Val(seirekiTextBox.Text)
        If setteiNen < 1573 Then
            MsgBox("対応範囲は1573年以降です。")
        ElseIf setteiNen > 2005 Then
            ' Years after 2005 skip the table, e.g. 2010 becomes Heisei 2010 - 1988 = 22,
            ' and 2019, in which Reiwa began, names it; later years are Reiwa, e.g. 2026 - 2018 = 8.
            nenHenkan = setteiNen - 1988
            swTextBox.Text = "平成" & CStr(nenHenkan) & "年"
            If setteiNen = 2019 Then
                swTextBox.Text = swTextBox.Text & "(令和元年)"
            ElseIf setteiNen > 2019 Then
                swTextBox.Text = "令和" & CStr(setteiNen - 2018) & "年"
            End If
            swNenMae.Text = CStr(maeCnt - setteiNen)
        Else
            ' Uses the first row with this Western year; empty slots hold 0 and never match, and a
            ' year missing from the table leaves the result boxes unchanged.
            For i = 1 To 500
                If dbRecord(i).dbSeireki = setteiNen Then
                    gengo = dbRecord(i).dbGengo & CStr(dbRecord(i).dbNen) & "年"
                    If dbRecord(i).dbGengo2 <> "" Then
                        ' For example, a row with era A, year 4 and dbGengo2 B is shown as
                        ' A4年(B元年).
                        gengo = gengo & "(" & dbRecord(i).dbGengo2 & "元年" & ")"
                    End If
                    swTextBox.Text = gengo
                    swNenMae.Text = CStr(maeCnt - setteiNen)
                    Exit For
                End If
            Next i
        End If
    End Function
    Private Sub warekiTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles warekiTextBox.TextChanged

    End Sub
End Class
