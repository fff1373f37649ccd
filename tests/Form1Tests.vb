' Every test that creates Form1 stands in this one class, so that xunit runs them one after another.
Public Class Form1Tests

    <Fact>
    Public Sub StartShowsCaptionedButton()
        Using f As New NGchk.Form1()
            f.Show()
            Assert.Equal("デッキ読み込み" & vbCrLf & "禁止カードチェック", f.Controls("Button1").Text)
        End Using
    End Sub
End Class
