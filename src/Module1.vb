''' <summary>
''' Runs a sliding 15-puzzle whose board is the text of Form1's sixteen buttons. RandomBTN deals a
''' solvable layout, check slides a tile into the blank and counts the move in the shared CountBtn,
''' and Win compares the texts with 1 to 15 and reports the move count.
''' </summary>
Module Module1
    Public CountBtn As String
    Public Sub check(ByRef btn1 As Button, ByRef btn2 As Button)
        ' The tile moves only into a blank button; otherwise nothing changes and no move is
        ' counted.
        If btn2.Text = "" Then
            btn2.Text = btn1.Text
            btn1.Text = ""
            CountClicks()
        End If
    End Sub
    Function RandomBTN() As Integer
        Dim num(15) As Integer
        Dim b As Boolean = False
        Dim i As Integer
        Dim r As Integer
        Dim c As Integer = 1
        num(i) = 1
        ' Each draw is rejected if it already sits in num(1) to num(c), and c advances only on a
        ' new value, so slots 1 to 15 end up holding each of 1 to 15 exactly once.
        While c <= 15
            Randomize()
            r = Int((15 * Rnd()) + 1)
            For i = 1 To c
                If num(i) = r Then
                    b = True
                    Exit For
                End If
            Next
            If b Then
                b = False
            Else
                num(c) = r
                c += 1
            End If
        End While
        ' Only an even number of inversions can be put in order; if odd, swap the first two.
        For i = 1 To 14
            For c = i + 1 To 15
                If num(i) > num(c) Then b = Not b
            Next
        Next
        ' Swapping two tiles changes the inversion count by one, so an odd layout becomes even,
        ' while the blank stays in btn16.
        If b Then r = num(1) : num(1) = num(2) : num(2) = r
        Form1.btn1.Text = num(1)
        Form1.btn2.Text = num(2)
        Form1.btn3.Text = num(3)
        Form1.btn4.Text = num(4)
        Form1.btn5.Text = num(5)
        Form1.btn6.Text = num(6)
        Form1.btn7.Text = num(7)
        Form1.btn8.Text = num(8)
        Form1.btn9.Text = num(9)
        Form1.btn10.Text = num(10)
        Form1.btn11.Text = num(11)
        Form1.btn12.Text = num(12)
        Form1.btn13.Text = num(13)
        Form1.btn14.Text = num(14)
        Form1.btn15.Text = num(15)
        Form1.btn16.Text = ""
    End Function
    Function CountClicks() As Integer
        ' CountBtn is a String, so the sum is stored back as text, for example "4" becomes "5".
        CountBtn = CountBtn + 1
        Form1.ToolStripStatusLabel1.Text = "Ходове: " & CountBtn
        Return Nothing
    End Function
    Function Win() As Integer
        ' Only btn1 to btn15 are checked; once they all match, btn16 must be the blank.
        If Form1.btn1.Text = "1" And Form1.btn2.Text = "2" And Form1.btn3.Text = "3" And Form1.btn4.Text = "4" And Form1.btn5.Text = "5" And Form1.btn6.Text = "6" And Form1.btn7.Text = "7" And Form1.btn8.Text = "8" And Form1.btn9.Text = "9" And Form1.btn10.Text = "10" And Form1.btn11.Text = "11" And Form1.btn12.Text = "12" And Form1.btn13.Text = "13" And Form1.btn14.Text = "14" And Form1.btn15.Text = "15" Then
            MsgBox("Успешно нареждане!" + vbNewLine & CountBtn & " хода", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Игра 15")
        End If
        Return Nothing
    End Function
End Module
