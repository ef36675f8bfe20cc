Module Tests
    Dim passed, failed As Integer

    Sub Expect(name As String, ok As Boolean)
        If ok Then
            passed += 1
        Else
            failed += 1
            Console.WriteLine("FAIL: " & name)
        End If
    End Sub

    Function Main() As Integer
        Dim f = Game15.My.Forms.Form1
        f.Show()
        Dim tiles = {f.btn1, f.btn2, f.btn3, f.btn4, f.btn5, f.btn6, f.btn7, f.btn8, f.btn9, f.btn10, f.btn11, f.btn12, f.btn13, f.btn14, f.btn15, f.btn16}
        Dim dealt = tiles.Take(15).Select(Function(b) Val(b.Text)).OrderBy(Function(n) n)
        Expect("start deals 1-15 once each", dealt.SequenceEqual(Enumerable.Range(1, 15).Select(Function(n) CDbl(n))))
        Expect("start leaves btn16 empty and no moves", f.btn16.Text = "" And f.ToolStripStatusLabel1.Text = "Ходове: 0")

        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function
End Module
