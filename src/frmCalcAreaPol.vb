''' <summary>
''' Lets the user click points on a picture box to build a polygon, drawn as numbered red markers
''' joined by black lines, and then reports its area using the shoelace formula. Each click adds a
''' Coord to a growing array. The close button draws only the final edge, the area button sums cross
''' products over the stored points, and the clear button wipes the drawing and resets the array and
''' counter. The array and fintIndex are shared state: after each click, fintIndex equals the number
''' of stored points.
''' </summary>
Public Class frmCalcAreaPol

    ''' <summary>
    ''' Holds one clicked point in three forms: X/Y with Y flipped so upward is positive,
    ''' XTotal/YTotal as offsets from the first point for the area sums, and XMaq/YMaq as raw pixel
    ''' coordinates for drawing.
    ''' </summary>
    Structure Coord

        Dim X As Single
        Dim Y As Single
        Dim XTotal As Single
        Dim YTotal As Single
        'coordenadas maquinas
        Dim XMaq As Single
        Dim YMaq As Single

    End Structure

    Private sArray() As Coord
    ''' <summary>
    ''' Index of the next point to store, which is also the count of points clicked so far.
    ''' </summary>
    Private fintIndex As Integer = 0

    Private Sub frmCalcAreaPol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmCalcAreaPol_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick

        Label1.Text = e.X
        Label2.Text = e.Y

        ' Grows the array to fintIndex + 1 elements and keeps the earlier points.
        ReDim Preserve sArray(fintIndex)

        sArray(fintIndex).X = e.X
        ' Flips Y so the origin is bottom-left. For example, a height of 300 and a click at y = 50
        ' stores 250.
        sArray(fintIndex).Y = PictureBox1.Height - e.Y
        sArray(fintIndex).XMaq = e.X
        sArray(fintIndex).YMaq = e.Y

        If fintIndex = 0 Then
            sArray(fintIndex).XTotal = 0
            sArray(fintIndex).YTotal = 0
        Else
            ' Shifting every point by the same offset leaves the area unchanged, so the first
            ' point becomes the origin (0, 0).
            sArray(fintIndex).XTotal = sArray(fintIndex).X - sArray(0).X
            sArray(fintIndex).YTotal = sArray(fintIndex).Y - sArray(0).Y
        End If

        Dim SolidBrush1 As New System.Drawing.SolidBrush(Color.Red)

        Dim Rectangle1 As New System.Drawing.Rectangle(e.X, e.Y, 5, 5)

        Dim Font1 As New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Dim Graphics1 As Graphics = PictureBox1.CreateGraphics

        'Draw Rectangle to screen.

        If fintIndex > 0 Then

            Dim MyPen As New Pen(Color.FromArgb(255, 0, 0, 0))
            Graphics1.FillRectangle(SolidBrush1, Rectangle1)
            ' Joins the previous point to this one in screen pixels, so it needs at least one
            ' earlier point.
            Graphics1.DrawLine(MyPen, sArray(fintIndex - 1).XMaq, sArray(fintIndex - 1).YMaq, sArray(fintIndex).XMaq, sArray(fintIndex).YMaq)
            MyPen.Dispose()

        End If

        Graphics1.FillRectangle(SolidBrush1, Rectangle1)
        Graphics1.DrawString(fintIndex, Font1, SolidBrush1, sArray(fintIndex).XMaq, sArray(fintIndex).YMaq)
        'Dispose of resources.
        SolidBrush1.Dispose()
        Font1.Dispose()
        Graphics1.Dispose()

        ' Incremented only after drawing, because the code above uses the current point's index
        ' for storage and for its label.
        fintIndex = fintIndex + 1

    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        Label1.Text = e.X
        ' Shows Y flipped, the same way the click handler stores it.
        Label2.Text = PictureBox1.Height - e.Y

    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

    End Sub

    Private Sub cmdFecharPolig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFecharPolig.Click

        If sArray Is Nothing Then sArray = New Coord() {}

        Dim intIndex As Integer
        intIndex = sArray.Length - 1
        Dim Font1 As New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)

        ' A closing edge needs at least three points to enclose an area.
        If sArray.Length > 2 Then
            Dim MyPen As New Pen(Color.FromArgb(255, 0, 0, 0))
            Using Graphics1 As Graphics = PictureBox1.CreateGraphics
                ' Only draws the edge from the last point back to the first; no stored state
                ' changes.
                Graphics1.DrawLine(MyPen, sArray(intIndex).XMaq, sArray(intIndex).YMaq, sArray(0).XMaq, sArray(0).YMaq)
            End Using
            MyPen.Dispose()
        Else

            MsgBox("Não é possível fechar o poligono pois existem menos que 3 pontos!", MsgBoxStyle.Information)

        End If
        Font1.Dispose()

    End Sub

    Private Sub cmdLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLimpar.Click

        Using Graphics1 As Graphics = PictureBox1.CreateGraphics
            Graphics1.Clear(Color.White)
        End Using

        ' The close and area handlers replace Nothing with an empty array, so the next click
        ' starts again at index 0.
        sArray = Nothing
        fintIndex = 0

    End Sub

    Private Sub cmdCalcArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcArea.Click

        Dim i As Integer
        Dim fltResult1 As Single
        Dim fltResult2 As Single
        Dim fltResult As Single

        If sArray Is Nothing Then sArray = New Coord() {}

        fltResult1 = 0

        'calculado das abcissas multiplicadas pelas ordenadas conforme a formula
        '(-x1.y2-x2.y3-x3.y4-...-xn.y1) + (x2.y1+x3.y2+...+x1.yn)
        For i = 0 To sArray.Length - 1
            If i = 0 Then
                ' When i = 0, the index i - 1 + Length wraps to the last point. For offsets (0,0),
                ' (4,0), (0,3), the first sum is -(0·0 + 0·0 + 4·3) = -12 and the second is 0.
                fltResult1 = fltResult1 - sArray(i - 1 + sArray.Length).XTotal * sArray(i).YTotal
            Else
                fltResult1 = fltResult1 - sArray(i - 1).XTotal * sArray(i).YTotal
            End If
        Next

        fltResult2 = 0

        For i = 0 To sArray.Length - 1
            If i = 0 Then
                fltResult2 = fltResult2 + sArray(i).XTotal * sArray(i - 1 + sArray.Length).YTotal
            Else
                fltResult2 = fltResult2 + sArray(i).XTotal * sArray(i - 1).YTotal
            End If
        Next


        ' Taking the absolute value removes the sign that comes from clockwise or counterclockwise
        ' order. In the example, |-12 + 0| / 2 = 6 square pixels. With no points the loops never
        ' run, so the area is 0.
        fltResult = Math.Abs(fltResult1 + fltResult2) / 2

        MsgBox("A Área total do polígono é: " & fltResult, MsgBoxStyle.Information)

    End Sub

    Private Sub PictureBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
