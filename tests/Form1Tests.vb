' Every test that creates Form1 stands in this one class, so that xunit runs them one after another.
Public Class Form1Tests

    <Fact>
    Public Sub StartShowsCaptionedButton()
        Using f As New NGchk.Form1()
            f.Show()
            Assert.Equal("デッキ読み込み" & vbCrLf & "禁止カードチェック", f.Controls("Button1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DeckCheckListsEachOffendingLineOnce()
        ' Each run works in a fresh random temporary folder, so the files it writes cannot clash
        ' with earlier runs.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim sjis As Encoding = Encoding.GetEncoding("shift_jis")
        File.WriteAllText(Path.Combine(folder, "NGlist.txt"), "ブラック・マジシャン" & vbCrLf & vbCrLf & "マジシャン" & vbCrLf & "abc" & vbCrLf, sjis)
        Dim deck As String = Path.Combine(folder, "deck.txt")
        File.WriteAllText(deck, "3 ブラック・マジシャン" & vbCrLf & "1 ＡＢＣドラゴン" & vbCrLf & "2 青眼の白龍" & vbCrLf, sjis)
        ' The working directory is switched to the temporary folder so that a relative NGlist.txt
        ' resolves there; the Finally block restores it so later tests are unaffected.
        Dim started As String = Directory.GetCurrentDirectory()
        Directory.SetCurrentDirectory(folder)
        Try
            Using f As New NGchk.Form1(), answer As New Timer With {.Interval = 200}
                ' The open dialog is modal: the timer fills in its file name and presses Open.
                AddHandler answer.Tick,
                    Sub()
                        ' The dialog is taken to be any open form other than f. Until it appears,
                        ' the tick does nothing and the timer keeps polling.
                        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x IsNot f)
                        If dialog Is Nothing Then Return
                        ' The timer stops before acting so that later ticks cannot act on the
                        ' dialog a second time.
                        answer.Stop()
                        dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "decklist.txt").Text = deck
                        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                    End Sub
                f.Show()
                answer.Start()
                ' PerformClick returns only after the modal dialog closes; the timer ticks while
                ' it is open.
                CType(f.Controls("Button1"), Button).PerformClick()
                Assert.Equal("3 ブラック・マジシャン" & vbCrLf & "1 ＡＢＣドラゴン" & vbCrLf & "2 青眼の白龍" & vbCrLf, f.Controls("DeckList_txt").Text)
                ' The first deck line matches two list entries yet appears once. "abc" matches the
                ' full-width "ＡＢＣドラゴン". "青眼の白龍" matches no entry.
                Assert.Equal("以下デッキに含まれている禁止カードリスト" & vbCrLf & "3 ブラック・マジシャン" & vbCrLf & "1 ＡＢＣドラゴン" & vbCrLf, f.Controls("TextBox1").Text)
            End Using
        Finally
            Directory.SetCurrentDirectory(started)
        End Try
    End Sub

    <Fact>
    Public Sub HasStringFoldsCaseAndWidthAndSkipsEmpty()
        Using f As New NGchk.Form1()
            ' Half-width katakana matches the full-width needle.
            Assert.True(f.HasString("3 ﾌﾞﾗｯｸ･ﾏｼﾞｼｬﾝ", "マジシャン"))
            Assert.True(f.HasString("Dark Magician", "MAGICIAN"))
            Assert.False(f.HasString("3 ブラック・マジシャン", ""))
            Assert.False(f.HasString("", "マジシャン"))
        End Using
    End Sub
End Class
