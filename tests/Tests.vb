''' <summary>
''' Drives Form1 through its default form instance and checks the first deal, one legal slide,
''' clicks that must change nothing, the closing message and the parity of fresh deals. Each Expect
''' tallies one result, and Main returns 1 if any check failed.
''' </summary>
Module Tests
    Dim passed, failed As Integer

    Sub Expect(name As String, ok As Boolean)
        ' In a single-line If, both statements after Else belong to it, so only failures are
        ' printed.
        If ok Then passed += 1 Else failed += 1 : Console.WriteLine("FAIL: " & name)
    End Sub

    Dim dialog As String

    Sub Click(b As Button)
        dialog = Nothing
        ' The timer can only tick while the click keeps pumping messages, as a modal window does;
        ' it then records and closes the newest open form if that is not the game's own.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).Last()
                               If d IsNot b.FindForm() Then dialog = d.Text : d.Close()
                           End Sub
        t.Start()
        b.PerformClick()
        t.Dispose()
    End Sub

    Function Main() As Integer
        Dim f = Game15.My.Forms.Form1
        f.Show()
        Dim tiles = {f.btn1, f.btn2, f.btn3, f.btn4, f.btn5, f.btn6, f.btn7, f.btn8, f.btn9, f.btn10, f.btn11, f.btn12, f.btn13, f.btn14, f.btn15, f.btn16}
        Dim dealt = tiles.Take(15).Select(Function(b) Val(b.Text)).OrderBy(Function(n) n)
        Expect("start deals 1-15 once each", String.Join(" ", dealt) = "1 2 3 4 5 6 7 8 9 10 11 12 13 14 15")
        Expect("start leaves btn16 empty and no moves", f.btn16.Text = "" And f.ToolStripStatusLabel1.Text = "Ходове: 0")
        Dim moved = f.btn12.Text
        Click(f.btn12)
        Expect("move slides the tile into the empty cell and counts it", f.btn16.Text = moved And f.btn12.Text = "" And f.ToolStripStatusLabel1.Text = "Ходове: 1" And dialog Is Nothing)
        Dim before = String.Join(" ", tiles.Select(Function(b) b.Text))
        Click(f.btn1)
        Click(f.btn13)
        Expect("a tile not next to the empty cell stays", String.Join(" ", tiles.Select(Function(b) b.Text)) = before And f.ToolStripStatusLabel1.Text = "Ходове: 1")
        ' This sets 1-14 in order and leaves btn15 empty, so sliding btn16's 15 to the left
        ' completes the sequence.
        For i = 0 To 13
            tiles(i).Text = i + 1
        Next
        f.btn15.Text = ""
        f.btn16.Text = "15"
        Click(f.btn16)
        Expect("the move that orders 1-15 shows the message", dialog = "Игра 15")
        Dim odd = 0
        For n = 1 To 20
            Game15.RandomBTN()
            Dim v = tiles.Take(15).Select(Function(b) Val(b.Text)).ToList()
            ' This counts pairs where a later value is smaller; an odd total in any of the 20
            ' deals makes the final check fail.
            odd += v.Select(Function(x, i) v.Skip(i).Count(Function(y) y < x)).Sum() Mod 2
        Next
        Expect("start deals only solvable orders", odd = 0)

        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function
End Module
