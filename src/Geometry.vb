''' <summary>
''' For calculating areas surrounded by PointF arrays, converting polygons
''' to triangles, and other geometric magic.
''' </summary>
Module Geometry

  ''' <summary>
  ''' Returns TRUE if the given PointF is inside the given polygon of PointF's.
  ''' </summary>
  ''' <param name="points">The points of the polygon.</param>
  ''' <remarks>
  ''' This is an implementation of the "winding algorithm".
  ''' </remarks>
  Public Function PointInPolygonOriginal(ByVal points() As System.Drawing.PointF, ByVal X As Single, ByVal Y As Single) As Boolean

    ' Sums the signed angle the point sees across each edge, starting with the closing edge from
    ' the last vertex back to the first. An empty array fails on index -1.
    Dim i As Integer
    Dim angle As Single

    ' Add the first angle.
    angle = GetAngle( _
      points(points.Length - 1).X, points(points.Length - 1).Y, _
      X, Y, _
      points(0).X, points(0).Y)

    ' Add the other angles.
    For i = 0 To points.Length - 2
      ' Each term lies between -PI and PI. If (X, Y) equals a vertex, the zero-length vector gives
      ' Atan2(0, 0) = 0 for that edge.
      angle += GetAngle( _
          points(i).X, points(i).Y, _
          X, Y, _
          points(i + 1).X, points(i + 1).Y)
    Next i

    ' The total angle should be 2 * PI or -2 * PI if
    ' the point is in the polygon and close to zero
    ' if the point is outside the polygon.
    Return (Math.Abs(angle) > 0.000001)

  End Function

  ''' <summary>
  ''' The same winding test on XAbsoluto and YAbsoluto, converted to Single.
  ''' </summary>
  Public Function PointInPolygon(ByVal points As CoordPoligono(), ByVal X As Single, ByVal Y As Single) As Boolean

    Dim i As Integer
    Dim angle As Single

    ' Add the first angle.
    angle = GetAngle( _
      CSng(points(points.Length - 1).XAbsoluto), CSng(points(points.Length - 1).YAbsoluto), _
      X, Y, _
      CSng(points(0).XAbsoluto), CSng(points(0).YAbsoluto))

    ' Add the other angles.
    For i = 0 To points.Length - 2
      angle += GetAngle( _
          CSng(points(i).XAbsoluto), CSng(points(i).YAbsoluto), _
          X, Y, _
          CSng(points(i + 1).XAbsoluto), CSng(points(i + 1).YAbsoluto))
    Next i

    ' The total angle should be 2 * PI or -2 * PI if
    ' the point is in the polygon and close to zero
    ' if the point is outside the polygon.
    Return (Math.Abs(angle) > 0.000001)

  End Function

  ''' <summary>
  ''' The same winding test on XCoord and YCoord. Nothing returns False, but an empty array still
  ''' fails on index -1.
  ''' </summary>
  Public Function PointInPolygon_Coord(ByVal points() As CoordPoligono, ByVal X As Single, ByVal Y As Single) As Boolean

    If points Is Nothing Then Return (False)

    Dim i As Integer
    Dim angle As Single

    ' Add the first angle.
    angle = GetAngle( _
      CSng(points(points.Length - 1).XCoord), CSng(points(points.Length - 1).YCoord), _
      X, Y, _
      CSng(points(0).XCoord), CSng(points(0).YCoord))

    ' Add the other angles.
    For i = 0 To points.Length - 2
      angle += GetAngle( _
          CSng(points(i).XCoord), CSng(points(i).YCoord), _
          X, Y, _
          CSng(points(i + 1).XCoord), CSng(points(i + 1).YCoord))
    Next i

    ' The total angle should be 2 * PI or -2 * PI if
    ' the point is in the polygon and close to zero
    ' if the point is outside the polygon.
    Return (Math.Abs(angle) > 0.000001)

  End Function


  ''' <summary>
  ''' Return True if the polygon is oriented clockwise
  ''' (with 0, 0 in the upper left corner).
  ''' </summary>
  ''' <param name="points">An array of ordered pairs/points.</param>
  ''' <returns>True if the orientation is clockwise.</returns>
  Public Function PolygonIsOrientedClockwise( _
    ByVal points() As System.Drawing.PointF) As Boolean

      ' A negative signed area means clockwise in screen coordinates, where Y grows downward.
      Return (SignedPolygonArea(points) < 0)

  End Function

  ''' <summary>
  ''' Return the polygon's area in "square units."
  ''' </summary>
  ''' <param name="points">An array of ordered pairs/points.</param>
  Public Function PolygonArea( _
    ByVal points() As System.Drawing.PointF) As Single
      Return Math.Abs(SignedPolygonArea(points))
  End Function

  ''' <summary>
  ''' Returns the signed area of the polygon.
  ''' </summary>
  ''' <param name="points">An ordered collection of points.</param>
  ''' <returns>Area of the polygon. Positive if the points are in counter-clockwise order.</returns>
  Private Function SignedPolygonArea( _
    ByVal points() As System.Drawing.PointF) As Single

      ' Make a new array from Point values and 
      ' add the first point as a last one to complete
      ' the cycle.
      ReDim Preserve points(points.Length)
      ' points is ByVal, so the ReDim above gives this method its own longer array and the
      ' caller's array keeps its length. Copying the first point to the end lets the loop cover
      ' the closing edge.
      points(points.Length - 1) = points(0)

      ' Get the signed area.
      Dim area As Single = 0
      ' Trapezoid sum of (x2 - x1) * (y2 + y1) / 2 per edge. For (0,0), (1,0), (1,1), (0,1), which
      ' runs clockwise on screen with Y growing downward, the sum is -1.
      For i As Integer = 0 To points.Length - 2
        area += _
            (points(i + 1).X - points(i).X) * _
            (points(i + 1).Y + points(i).Y) / 2
      Next i

      ' Return the result.
      SignedPolygonArea = area

  End Function

  ''' <summary>
  ''' Returns TRUE if the polygon is convex.
  ''' Expressed as a function in geometry, a polygon
  ''' P is convex provided that for every pair of 
  ''' points x and y in P, the entire line segment
  ''' xy lies in P. Moreover, a polygon is strictly 
  ''' convex if the intersection of xy with P is 
  ''' at most one edge of P.
  ''' </summary>
  ''' <param name="points">An array of ordered pairs/points.</param>
  ''' <returns>True if the polygon is convex.</returns>
  Public Function PolygonIsConvex( _
    ByVal points() As System.Drawing.PointF) As Boolean

      Dim i As Integer
      Dim j As Integer
      Dim k As Integer
      Dim z As Single

      Dim convex As Boolean = False
      Dim concave As Boolean = False

      ' Mod wraps j and k so the last two triples reuse the first vertices. With fewer than three
      ' points the loop is empty or every cross product is zero, so the result is True.
      For i = 0 To points.Length - 1

        ' For each set of three adjacent points
        ' calculate the cross product.
        j = (i + 1) Mod points.Length
        k = (i + 2) Mod points.Length
        z = CrossProductLength( _
            points(i).X, points(i).Y, _
            points(j).X, points(j).Y, _
            points(k).X, points(k).Y)

        ' Keep track of the cross product sign changes.
        If z < 0 Then
          ' Collinear triples give z = 0 and set neither flag.
          concave = True

        ElseIf z > 0 Then
          convex = True
        End If

        ' Only the turn direction is compared, so an outline with crossing edges whose turns all
        ' bend one way also returns True.
        If convex And concave Then Return False
      Next i

      ' If the cross product never changed sign and therefore
      ' we have a convex polygon.
      Return True

  End Function

  ''' <summary>
  ''' Returns the cross product AB x BC.
  ''' The cross product is a vector perpendicular to AB 
  ''' and BC having length |AB| * |BC| * Sin(theta) and
  ''' with direction given by the right-hand rule.
  ''' For two vectors in the X-Y plane, the result is a 
  ''' vector with X and Y components 0, so the Z component
  ''' gives the vector's length and direction.
  ''' </summary>
  Public Function CrossProductLength( _
    ByVal Ax As Single, ByVal Ay As Single, _
    ByVal Bx As Single, ByVal By As Single, _
    ByVal Cx As Single, ByVal Cy As Single) As Single

    ' Get the vectors' coordinates.
    Dim BAx As Single = Ax - Bx
    ' Both vectors start at B. For A(1,0), B(0,0), C(0,1) the result is 1.
    Dim BAy As Single = Ay - By
    Dim BCx As Single = Cx - Bx
    Dim BCy As Single = Cy - By

    ' Calculate the Z coordinate of the cross product.
    Return BAx * BCy - BAy * BCx

  End Function

  ''' <summary>
  ''' Returns the dot product AB . BC.
  ''' Note that AB . BC = |AB| * |BC| * Cos(theta).
  ''' </summary>
  Private Function DotProduct( _
    ByVal Ax As Single, ByVal Ay As Single, _
    ByVal Bx As Single, ByVal By As Single, _
    ByVal Cx As Single, ByVal Cy As Single) As Single

    ' Get the vectors' coordinates.
    Dim BAx As Single = Ax - Bx
    ' Vectors start at B as in CrossProductLength, so perpendicular sides give 0.
    Dim BAy As Single = Ay - By
    Dim BCx As Single = Cx - Bx
    Dim BCy As Single = Cy - By

    ' Calculate the dot product.
    Return BAx * BCx + BAy * BCy

  End Function

  ''' <summary>
  ''' Return the angle ABC.
  ''' Return a value between PI and -PI.
  ''' Note that the value is the opposite of what you might
  ''' expect because Y coordinates increase downward.
  ''' </summary>
  Public Function GetAngle( _
    ByVal Ax As Single, ByVal Ay As Single, _
    ByVal Bx As Single, ByVal By As Single, _
    ByVal Cx As Single, ByVal Cy As Single) As Single

    ' Get the dot product.
    Dim dot_product As Single = DotProduct(Ax, Ay, Bx, By, Cx, Cy)

    ' Get the cross product.
    Dim cross_product As Single = CrossProductLength(Ax, Ay, Bx, By, Cx, Cy)

    ' Calculate the angle.
    Return CType(Math.Atan2(cross_product, _
        dot_product), Single)

  End Function

  ''' <summary>
  ''' Find a triangle with two sides having vertices
  ''' on the polygon's outline. These should be the
  ''' points A, B, and C such that |AC| < |AX| for all
  ''' other X in the polygon.
  ''' 
  ''' To check for an ear, see if the polygon ABC contains
  ''' any vertex Q, such that |AQ| < |AC|. If no such point
  ''' exists, then triangle ABC is an ear.
  ''' </summary>
  ''' <param name="points">An ordered collection of points.</param>
  ''' <param name="A">The index of point A.</param>
  ''' <param name="B">The index of point B.</param>
  ''' <param name="C">The index of point C.</param>
  Private Sub FindEar(ByRef points() As System.Drawing.PointF, ByRef A As Integer, ByRef B As Integer, ByRef C As Integer)

    ' Look for an ear.
    Dim origin_point As Integer = points.Length - 1
    ' A runs over every vertex, and B and C are the next two, wrapping to index 0 past the end.
    ' The first ear found is returned through the ByRef indices.
    For A = 0 To origin_point
      B = A + 1
      If B > origin_point Then B = 0
      C = B + 1
      If C > origin_point Then C = 0

      ' See if this forms an ear.
      If FormsEar(points, A, B, C) Then
        Exit Sub
      End If
    Next A

    ' This should never happen (unless the shape is not a polygon).
    Stop

  End Sub

  ''' <summary>
  ''' Return True if the triangle ABC is an ear.
  ''' 
  ''' To check for an ear, see if the polygon ABC contains
  ''' any vertex Q, such that |AQ| < |AC|. If no such point
  ''' exists, then triangle ABC is an ear.
  ''' </summary>
  ''' <param name="points">An ordered collection of points.</param>
  ''' <param name="A">The index of point A.</param>
  ''' <param name="B">The index of point B.</param>
  ''' <param name="C">The index of point C.</param>
  Private Function FormsEar(ByVal points() As System.Drawing.PointF, ByVal A As Integer, ByVal B As Integer, ByVal C As Integer) As Boolean

    ' See if B is the sharpest angle between A and C.
    ' It can't be, because the polygon is oriented clockwise.
    If GetAngle( _
      points(A).X, points(A).Y, _
      points(B).X, points(B).Y, _
      points(C).X, points(C).Y) > 0 _
      Then Return False

    ' See if polygon ABC contains any other point Q
    ' such that |AQ| < |AC|.
    Dim ear_poly(2) As System.Drawing.PointF
    ' Any other vertex inside triangle ABC rules out the ear. The angle test above relies on
    ' Triangulate having already made the order clockwise.
    ear_poly(0) = points(A)
    ear_poly(1) = points(B)
    ear_poly(2) = points(C)
    ' This scan runs for every candidate FindEar tries, so triangulating n points can take about
    ' n^3 point-in-triangle tests.
    For Q As Integer = 0 To points.Length - 1
      If (Q <> A) AndAlso (Q <> B) AndAlso (Q <> C) Then
        If PointInPolygonOriginal(ear_poly, points(Q).X, points(Q).Y) Then Return False
      End If
    Next Q

    Return True

  End Function

  ''' <summary>
  ''' For better performance, rearrange the polygon's points
  ''' so they are in clockwise order (except for the last point,
  ''' which matches the first point). Then, find a polygon ear.
  ''' Remove the ear from the polygon by removing the ear's 
  ''' middle vertex, B.
  ''' To remove the ear from the polygon, cut off the middle
  ''' vertex B and add the triangle ABC to the result.
  ''' </summary>
  ''' <param name="points">An ordered collection of points.</param>
  ''' <param name="triangles">An ordered collection of Triangle objects.</param>
  Private Sub RemoveEar( _
    ByRef points() As System.Drawing.PointF, _
    ByRef triangles() As Triangle)

    ' Get the ear.
    Dim A, B, C As Integer
    FindEar(points, A, B, C)

    ' Remove the ear from the polygon



    ReDim Preserve triangles(triangles.Length)
    ' Build the triangle before removing B, since removal shifts every later index down by one and
    ' A or C could then point elsewhere.
    triangles(triangles.Length - 1) = _
    New Triangle(points(A), points(B), points(C))

    ' Remove the point from the polygon.
    RemovePointFromArray(points, B)

  End Sub

  ''' <summary>
  ''' Remove the point at the given index from the array.
  ''' </summary>
  ''' <param name="points">An ordered collection of points.</param>
  ''' <param name="target">The index of the point to remove.</param>
  Private Sub RemovePointFromArray( _
    ByRef points() As System.Drawing.PointF, ByVal target As Integer)

    ' Move the points down to cover the one we're removing.
    Array.Copy( _
        points, target + 1, _
        points, target, _
        points.Length - target - 1)

    ' Make the result array smaller.
    ReDim Preserve points(0 To points.Length - 2)

  End Sub

  ''' <summary>
  ''' A triangle.
  ''' </summary>
  Public Class Triangle

    ''' <summary>
    ''' Always three vertices, stored in the order passed to the constructor.
    ''' </summary>
    Public Points(0 To 2) As System.Drawing.PointF

    Public Sub New( _
      ByVal p0 As System.Drawing.PointF, _
      ByVal p1 As System.Drawing.PointF, _
      ByVal p2 As System.Drawing.PointF)

      Points(0) = p0
      Points(1) = p1
      Points(2) = p2

    End Sub

  End Class

  ''' <summary>
  ''' Convert the polygon into triangles. Return the triangles.
  ''' </summary>
  ''' <param name="points">An array of ordered pairs/points.</param>
  ''' <returns>An array of triangles consisting of three Point values.</returns>
  Public Function Triangulate(ByVal points() As System.Drawing.PointF) As Triangle()

    ' Make a copy of the points.
    Dim polypts(points.Length - 1) As System.Drawing.PointF
    ' Work on a copy, because orienting reverses the array in place and removing ears shrinks it.
    Array.Copy(points, polypts, points.Length)

    ' Orient the points clockwise with (0, 0) in
    ' the upper left.
    OrientPolygonClockwise(polypts)

    ' Remove ears until we have at most 3 points left.
    Dim triangles(-1) As Triangle
    ' Each ear removes one vertex, so n points give n - 2 triangles; a pentagon gives 3.
    Do While polypts.Length > 3
      RemoveEar(polypts, triangles)
    Loop

    ' Add the last points as a triangle.
    ReDim Preserve triangles(triangles.Length)
    ' Needs at least three points; with fewer, polypts(2) is out of range.
    triangles(triangles.Length - 1) = _
        New Triangle(polypts(0), polypts(1), polypts(2))

    Return triangles

  End Function

  ''' <summary>
  ''' If the polygon's current orientation is not
  ''' clockwise (with the origin in the upper left
  ''' hand corner), reverse the order of its vertices.
  ''' </summary>
  ''' <param name="points">An array of ordered pairs/points.</param>
  Private Sub OrientPolygonClockwise( _
    ByVal points() As System.Drawing.PointF)

    ' Array.Reverse works in place, so the caller's array is reordered; Triangulate passes a copy.
    ' A zero area counts as not clockwise, so a degenerate outline is reversed.
    If Not PolygonIsOrientedClockwise(points) Then
      Array.Reverse(points)
    End If

  End Sub

End Module
