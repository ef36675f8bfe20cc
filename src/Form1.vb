''' <summary>
''' Handles a 4x4 grid of sixteen tile buttons: loading the form calls RandomBTN, and each click
''' passes the clicked tile and every in-grid neighbour to check, then calls Win.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RandomBTN()
    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click, btn10.Click, btn11.Click, btn12.Click, btn13.Click, btn14.Click, btn15.Click, btn16.Click
        Dim tiles() As Button = {btn1, btn2, btn3, btn4, btn5, btn6, btn7, btn8, btn9, btn10, btn11, btn12, btn13, btn14, btn15, btn16}
        Dim i As Integer = Array.IndexOf(tiles, sender)
        ' For btn5 (i = 4), this checks indices 0, 8 and 5, and skips the left test because its
        ' column is 0.
        If i >= 4 Then check(tiles(i), tiles(i - 4))
        If i < 12 Then check(tiles(i), tiles(i + 4))
        If i Mod 4 > 0 Then check(tiles(i), tiles(i - 1))
        If i Mod 4 < 3 Then check(tiles(i), tiles(i + 1))
        Win()
    End Sub
End Class
