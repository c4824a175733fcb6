' Benchmarks the machine by timing ten runs of a floating-point loop, averages them and rates the
' result, filling ListBox2 with advice lines that can be double-clicked to open a page in Form2.
' The sett array is shared: Button1_Click fills it with advice text, and ListBox2_DoubleClick
' overwrites it with page addresses, choosing one by the rating in TextBox2. WriteLog saves the
' average, rating and date, overwriting one file and appending to another; opn_Click reads the
' first back and hist_Click opens the second.
Option Explicit On
Imports System.IO
Public Class Form1

    ''' <summary>
    ''' Indices 0 to 4 are used; they hold advice text or page addresses, depending on which handler
    ''' ran last.
    ''' </summary>
    Dim sett(5) As String
    Const FILE_BACKIMAGE1 As String = "PC演算処理速度計測ソフト1.txt"
    Const FILE_BACKIMAGE2 As String = "PC演算処理速度計測ソフト2.txt"
    Const READ_MEMO As String = "Readme.txt"

    'タイマー
    Private Declare Function GetTickCount Lib "kernel32" () As Integer

    ''' <summary>
    ''' ListBox1 gets the ten timings and ListBox3 their run labels, so both lists line up row by
    ''' row.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim i As Long
        Dim j As Long
        Dim kurikaeshi As Long
        Dim keisanrei As Double
        Dim starttime As Long
        Dim stoptime As Long
        Dim goukei As Long
        Dim zitsu As Integer
        Dim heikin As Decimal
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()

        '計測部分
        kurikaeshi = 1
        Do
            ' GetTickCount gives milliseconds, so each entry is the elapsed time of ten million
            ' multiply/divide pairs.
            starttime = GetTickCount()
            For i = 1 To 10000000
                keisanrei *= 1.01
                keisanrei /= 1.01
            Next
            stoptime = GetTickCount()
            ListBox1.Items.Add(stoptime - starttime)
            kurikaeshi += 1
        Loop Until kurikaeshi > 10
        '

        For j = 0 To 9
            ListBox3.Items.Add(j + 1 & "回目")
        Next

        '平均値
        For zitsu = 0 To 9
            ' Sums the ten timings from ListBox1, which must hold exactly ten numeric items at
            ' this point.
            goukei += ListBox1.Items(zitsu)
        Next zitsu
        ' Example: timings summing to 950 give an average of 95.
        heikin = goukei / 10
        TextBox1.Text = "平均値　　" & heikin
        '

        '評価
        ReDim sett(5)
        sett(0) = "アプリケーションを全て閉じてから計測をやりなをしてください。"
        sett(1) = "タスクマネージャーを開いてCPU,メモリーの確認をしてください。"
        sett(2) = "Windows 7 を最適化して、パフォーマンスを向上させる ←ダブルクリックしてください。"
        sett(3) = "PC の速度を向上させる      ←ダブルクリックしてください。"
        sett(4) = "レジストリエラーの修正         ←ダブルクリックしてください。"
        '計測の条件設定部分

        If heikin < 80 Then
            TextBox2.Text = "良い"
        ElseIf 80 <= heikin And heikin < 110 Then
            TextBox2.Text = "普通"
            ListBox2.Items.Add(sett(2))
            ListBox2.Items.Add(sett(3))
        ElseIf heikin >= 110 Then
            TextBox2.Text = "悪い"
            ListBox2.Items.Add(sett(0))
            ListBox2.Items.Add(sett(1))
            ListBox2.Items.Add(sett(2))
            ListBox2.Items.Add(sett(3))
            ListBox2.Items.Add(sett(4))
        End If
    End Sub

    ''' <summary>
    ''' Restores only the average and rating from the last save, not the individual timings.
    ''' </summary>
    Private Sub opn_Click(sender As System.Object, e As System.EventArgs) Handles opn.Click
        ListBox1.Items.Clear()
        ListBox3.Items.Clear()
        TextBox2.Clear()

        Dim reader As System.IO.StreamReader

        '読み込みテキストファイルの指定
        If Not File.Exists("FILE_BACKIMAGE1") Then
            ListBox1.Items.Add("前回の結果がありません。")
            Exit Sub
        End If
        reader = New System.IO.StreamReader("FILE_BACKIMAGE1")
        Dim savedLine As String = reader.ReadLine
        If savedLine = "" Then
            reader.Close()
            ListBox1.Items.Add("前回の結果がありません。")
            Exit Sub
        End If
        ' The saved line is average text, rating and date, so hyouka(0) still carries the "平均値"
        ' prefix.
        Dim hyouka() As String = savedLine.Split(","c)

        TextBox1.Text = hyouka(0)
        TextBox2.Text = hyouka(1)
        ListBox1.Items.Add(hyouka(2) & "  の結果です、")
        ListBox1.Items.Add("平均値と評価のみ表示しています。")


        'ファイルのクローズ
        reader.Close()
    End Sub

    Private Sub namesave_Click(sender As System.Object, e As System.EventArgs) Handles namesave.Click
        WriteLog("FILE_BACKIMAGE1", "FILE_BACKIMAGE2")
    End Sub

    ''' <summary>
    ''' The first file is overwritten so it holds only the latest result; the second is opened in
    ''' append mode so it grows into a history, one line per save.
    ''' </summary>
    Private Sub WriteLog(ByVal FileName1 As String, ByVal FileName2 As String)
        Dim streamwr1 As StreamWriter = New StreamWriter(FileName1)

        '書き込みテキストファイルの指定、上書き
        streamwr1.WriteLine(TextBox1.Text & "," & TextBox2.Text & "," & Now.ToString("yyyy\/MM\/dd"))

        'ファイルのクローズ
        streamwr1.Close()

        'モード追加
        Dim streamwr2 As StreamWriter = New StreamWriter(FileName2, True)

        '書き込みテキストファイルの指定、追加
        streamwr2.WriteLine(TextBox1.Text & "," & TextBox2.Text & "," & Now.ToString("yyyy\/MM\/dd"))

        'ファイルのクローズ
        streamwr2.Close()
    End Sub

    '印刷
    Private Sub print_Click(sender As System.Object, e As System.EventArgs) Handles print.Click
        ' StandardPrintController prints without showing a progress dialog.
        PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
        PrintDocument1.Print()
    End Sub

    Private Sub printpre_Click(sender As System.Object, e As System.EventArgs) Handles printpre.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The font is disposed after drawing, and a new one is created for each page.
        Dim printFont As System.Drawing.Font = New System.Drawing.Font("ＭＳ 明朝", 64, System.Drawing.FontStyle.Bold)
        e.Graphics.DrawString(TextBox1.Text & "  " & TextBox2.Text, printFont, Brushes.Blue, 10, 10)
        printFont.Dispose()
    End Sub
    Private Sub hist_Click(sender As System.Object, e As System.EventArgs) Handles hist.Click
        ' Opens the appended history file in Notepad.
        System.Diagnostics.Process.Start("notepad.exe", "FILE_BACKIMAGE2")
    End Sub

    Private Sub endo_Click(sender As System.Object, e As System.EventArgs) Handles endo.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The selected row must be mapped to an address by rating, because the "悪い" list starts with
    ''' two advice-only lines that the "普通" list lacks.
    ''' </summary>
    Private Sub ListBox2_DoubleClick(sender As System.Object, e As System.EventArgs) Handles ListBox2.DoubleClick
        Dim fm2 As New Form2
        fm2.Owner = Me

        sett(0) = ""
        sett(1) = ""
        sett(2) = "http://windows.microsoft.com/ja-JP/windows7/Optimize-Windows-7-for-better-performance"
        sett(3) = "http://windows.microsoft.com/ja-JP/windows/explore/speed-up-your-pc"
        sett(4) = "http://www.systweak.com/registrycleaner/onlyad_new_Japanese.asp"
        If TextBox2.Text = "普通" Then
            Dim klist As Integer

            klist = ListBox2.SelectedIndex

            ' In the "普通" list, row 0 is sett(2)'s advice, so index 0 maps to sett(2) and index 1
            ' maps to sett(3).
            fm2.WebBrowser1.Navigate(sett(klist + 2))

        ElseIf TextBox2.Text = "悪い" Then
            Dim klist As Integer

            klist = ListBox2.SelectedIndex
            ' Rows 0 and 1 are advice without a page, so the form is never shown for them; rows 2
            ' to 4 map directly to sett(2) to sett(4).
            If klist <= 0 Then
                Exit Sub
            ElseIf klist = 1 Then
                Exit Sub
            End If
            fm2.WebBrowser1.Navigate(sett(klist))

        End If
        fm2.Show()
    End Sub

    Private Sub バージョンToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles バージョンToolStripMenuItem.Click
        MsgBox(Application.ProductName & vbCrLf & Application.ProductVersion)
    End Sub

    Private Sub 説明書ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 説明書ToolStripMenuItem.Click
        ' Readme.txt is read as Shift-JIS from the application folder.
        Dim sr As New System.IO.StreamReader(Application.StartupPath & "\" & READ_MEMO, System.Text.Encoding.GetEncoding("shift-jis"))
        Dim fm3 As New Form3
        fm3.Owner = Me
        fm3.TextBox1.Text = sr.ReadToEnd()
        sr.Close()
        fm3.Show()
        ' Clears the selection that showing the form leaves on the text.
        fm3.TextBox1.DeselectAll()
    End Sub

    Private Sub 制作ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 制作ToolStripMenuItem.Click
        MsgBox("制作" & vbCrLf & "佐藤　一郎")
    End Sub


End Class
