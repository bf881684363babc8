' Counts how the values of one dataset column fall into equal-width ranges to build a histogram
' series. The constructor binds the column to a Series once. GenerateIntervals can then be called
' repeatedly with different bounds and bin counts. Each call returns a new Series whose Value at
' index i is bin i's count and whose Description is its range label.
Imports GraphicsServer.GSNet.SeriesData

Public Class HistogramGenerator

  Dim minValue As Double = 0
  Dim maxValue As Double = 0

  Private seriesAllData As Series = Nothing

  Public Sub New(ByVal dataSet As DataSet, ByVal tableName As String, ByVal fieldName As String)

    Dim dataSource As New DataSetDataProvider(dataSet, tableName)

    seriesAllData = New Series
    seriesAllData.BindComponent(SeriesComponent.Value, dataSource, fieldName)

    seriesAllData.FindMinMaxValues(SeriesComponent.Value, 0, seriesAllData.DataPointCount(SeriesComponent.Value), minValue, maxValue)

  End Sub

  Public Function GenerateIntervals(ByVal numIntervals As Integer, ByVal min As Double, ByVal max As Double) As Series

    Dim i As Integer
    Dim distribution As Hashtable = New Hashtable(numIntervals)
    Dim description As Hashtable = New Hashtable(numIntervals)
    ' For example, min 0, max 10 and 5 intervals give a width of 2.
    Dim intervalWidth As Double = (max - min) / Convert.ToDouble(numIntervals)

    For i = 0 To numIntervals - 1 Step 1
      distribution(i) = 0
    Next

    Dim lastInterval As Double = min
    Dim actInterval As Double = 0
    For i = 0 To numIntervals - 1 Step 1

      actInterval = lastInterval + intervalWidth

      ' This builds labels like "0 - 1.99" and "2 - 3.99", showing each upper end 0.01 below the
      ' next bin's start.
      description(i) = Math.Round(lastInterval, 2).ToString + " - " + Convert.ToString(Math.Round(actInterval - 0.01, 2))

      lastInterval = actInterval
    Next

    Dim index As Integer
    Dim value As Double

    For index = 0 To seriesAllData.DataPointCount(SeriesComponent.Value) - 1 Step 1

      value = seriesAllData.GetValue(SeriesComponent.Value, index)

      ' A value equal to max falls outside this half-open range and is not counted.
      If value >= min And value < max Then
        ' I found a value inside the interval.
        Dim interval As Int32 = CInt(Math.Floor((value - min) / intervalWidth))
        distribution(interval) += 1
      End If

    Next

    Dim seriesFinal As New Series
    For i = 0 To numIntervals - 1 Step 1
      seriesFinal.SetValue(SeriesComponent.Value, i, distribution(i))
      seriesFinal.SetValue(SeriesComponent.Description, i, description(i))
    Next

    Return seriesFinal

  End Function

End Class
