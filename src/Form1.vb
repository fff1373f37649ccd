''' <summary>
''' Loads a chosen deck list file, shows it whole in DeckList_txt, and copies into TextBox1 every
''' deck line that contains any entry of NGlist.txt. Both files are read as Shift_JIS text.
''' Button1_Click does the reading and scanning and relies on HasString for each match.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Captured once when the form is built; it serves as the dialog's starting folder and as the
    ''' folder where NGlist.txt must be.
    ''' </summary>
    Private FP As String = System.IO.Directory.GetCurrentDirectory()

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ofd As New OpenFileDialog()
        Dim NGlist As New ArrayList
        Dim DeckList As New ArrayList
        Dim CardNumber As Integer = 0

        Dim NG As New ArrayList
        ' Both boxes are reset on each click, so results from an earlier deck do not pile up.
        DeckList_txt.Text = ""
        TextBox1.Text = "以下デッキに含まれている禁止カードリスト" & vbCrLf

        'はじめのファイル名を指定する
        'はじめに「ファイル名」で表示される文字列を指定する
        ofd.FileName = "decklist.txt"
        'はじめに表示されるフォルダを指定する
        ofd.InitialDirectory = FP
        '[ファイルの種類]で表示される選択肢を指定する
        ofd.Filter = "TEXTファイル(*.text;*.txt)|*.text;*.txt|すべてのファイル(*.*)|*.*"
        '[ファイルの種類]ではじめに選択されるものを指定する
        ofd.FilterIndex = 2
        'タイトルを設定する
        ofd.Title = "開くファイルを選択してください"
        'ダイアログボックスを閉じる前に現在のディレクトリを復元する
        ofd.RestoreDirectory = True
        'すでに存在するファイルを指定するか確認する
        ofd.CheckFileExists = True
        'すでに存在するパスを指定するか確認する
        ofd.CheckPathExists = True

        'ダイアログを表示する
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Using DeckReader As New System.IO.StreamReader(ofd.FileName, System.Text.Encoding.GetEncoding("shift_jis"))
                Using NGReader As New System.IO.StreamReader(FP & "\NGlist.txt", System.Text.Encoding.GetEncoding("shift_jis"))
                    While NGReader.Peek() > -1
                        ' Each line of NGlist.txt is one entry, and all are loaded before the deck
                        ' scan starts.
                        NG.Add(NGReader.ReadLine())
                    End While

                    While DeckReader.Peek() > -1
                        Dim st As String = DeckReader.ReadLine()
                        DeckList_txt.Text += st & vbCrLf
                        For Each s As String In NG
                            If HasString(st, s) = True Then
                                TextBox1.Text += st & vbCrLf
                                ' Stops at the first matching entry, so a deck line is listed once
                                ' even if several entries match it.
                                Exit For
                            End If
                        Next


                    End While
                End Using
            End Using
        End If
    End Sub

    Public Function HasString(ByVal target As String, _
       ByVal word As String) As Boolean
        ' IndexOf with an empty word would return 0, so without this a blank line in NGlist.txt
        ' would flag every deck line.
        If word = "" Then Return False
        If target = "" Then Return False

        ' Upper-casing and then narrowing makes "ａｂｃ" and "ABC" both become "ABC", so width and
        ' case do not matter.
        target = StrConv(UCase(target), vbNarrow)
        word = StrConv(UCase(word), vbNarrow)

        If 0 <= target.IndexOf(word) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' vbCrLf splits the caption over two lines on the button.
        Button1.Text = "デッキ読み込み" & vbCrLf & "禁止カードチェック"

    End Sub
End Class
