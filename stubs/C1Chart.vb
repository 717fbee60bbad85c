' Stand-in for C1.Win.C1Chart (a commercial chart control that can't be had here).
' Keeps what the program sets and reads (chart groups, series X/Y/Y2 lists, series styles,
' axes, value labels, alarm zone, PropBag) and draws each series of each group as a polyline
' inside its axis ranges. Nothing else is drawn, and PropBag is kept but not read.
Option Strict Off
Option Explicit On

Namespace C1.Win.C1Chart

	Public Enum SymbolShapeEnum
		None
		Dot
		Box
	End Enum

	Public Enum FitTypeEnum
		Line
		Spline
	End Enum

	Public Enum AnnotationMethodEnum
		Values
		ValueLabels
	End Enum

	Public Class C1Chart
		Inherits Control
		Implements System.ComponentModel.ISupportInitialize

		Private ReadOnly mGroups() As ChartGroup
		Private ReadOnly mArea As ChartArea

		Public Property PropBag As String

		Public Sub New()
			DoubleBuffered = True
			ResizeRedraw = True
			mArea = New ChartArea(Me)
			mGroups = New ChartGroup() {New ChartGroup(Me), New ChartGroup(Me)}
			mGroups(0).ChartData.SeriesList.AddNewSeries()
			mGroups(0).ChartData.SeriesList.AddNewSeries()
		End Sub

		Public ReadOnly Property ChartArea As ChartArea
			Get
				Return mArea
			End Get
		End Property

		Public ReadOnly Property ChartGroups(ByVal index As Integer) As ChartGroup
			Get
				Return mGroups(index)
			End Get
		End Property

		' Shows the chart's properties in a grid, for the right-click the forms hook.
		Public Sub ShowProperties()
			Using f As New Form, g As New PropertyGrid
				g.Dock = DockStyle.Fill
				g.SelectedObject = Me
				f.Text = Name
				f.Controls.Add(g)
				f.ShowDialog()
			End Using
		End Sub

		Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
		End Sub

		Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
		End Sub

		Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
			MyBase.OnPaint(e)
			Dim r As Rectangle = ClientRectangle
			r.Inflate(-10, -10)
			If r.Width < 2 OrElse r.Height < 2 Then Exit Sub
			Dim xs As New List(Of Double), ys As New List(Of Double), y2s As New List(Of Double)
			For Each grp As ChartGroup In mGroups
				For Each s As ChartDataSeries In grp.ChartData.SeriesList
					s.X.CopyTo(xs, s.HoleValue)
					s.Y.CopyTo(ys, s.HoleValue)
					s.Y2.CopyTo(y2s, s.HoleValue)
				Next
			Next
			Dim xLo, xHi, yLo, yHi, y2Lo, y2Hi As Double
			mArea.AxisX.Range(xs, xLo, xHi)
			mArea.AxisY.Range(ys, yLo, yHi)
			mArea.AxisY2.Range(y2s, y2Lo, y2Hi)
			e.Graphics.SetClip(r)
			For g As Integer = 0 To mGroups.Length - 1
				For Each s As ChartDataSeries In mGroups(g).ChartData.SeriesList
					' Group 1 is plotted with its Y2 values against AxisY2.
					If g = 1 Then
						DrawSeries(e.Graphics, r, s, s.Y2, xLo, xHi, y2Lo, y2Hi)
					Else
						DrawSeries(e.Graphics, r, s, s.Y, xLo, xHi, yLo, yHi)
					End If
				Next
			Next
		End Sub

		' Draws one series; a hole value in X or Y breaks the line.
		Private Shared Sub DrawSeries(ByVal gr As Graphics, ByVal r As Rectangle, ByVal s As ChartDataSeries, ByVal yv As ChartDataArray, ByVal xLo As Double, ByVal xHi As Double, ByVal yLo As Double, ByVal yHi As Double)
			Dim pts As New List(Of PointF)
			Using pen As New Pen(s.LineStyle.Color, Math.Max(1, s.LineStyle.Thickness))
				For i As Integer = 0 To Math.Min(s.X.Count, yv.Count)
					If i = Math.Min(s.X.Count, yv.Count) OrElse s.X(i) = s.HoleValue OrElse yv(i) = s.HoleValue Then
						If pts.Count > 1 Then gr.DrawLines(pen, pts.ToArray())
						pts.Clear()
					Else
						pts.Add(New PointF(Place(r.Left, r.Width, (s.X(i) - xLo) / (xHi - xLo)), Place(r.Bottom, -r.Height, (yv(i) - yLo) / (yHi - yLo))))
					End If
				Next
			End Using
		End Sub

		Private Shared Function Place(ByVal start As Integer, ByVal length As Integer, ByVal fraction As Double) As Single
			Return CSng(start + length * Math.Max(-100, Math.Min(100, fraction)))
		End Function
	End Class

	Public Class ChartGroup
		Public ReadOnly ChartData As ChartData

		Friend Sub New(ByVal chart As Control)
			ChartData = New ChartData(chart)
		End Sub
	End Class

	Public Class ChartData
		Public ReadOnly SeriesList As ChartDataSeriesCollection

		Friend Sub New(ByVal chart As Control)
			SeriesList = New ChartDataSeriesCollection(chart)
		End Sub
	End Class

	Public Class ChartDataSeriesCollection
		Inherits List(Of ChartDataSeries)

		Private ReadOnly mChart As Control

		Friend Sub New(ByVal chart As Control)
			mChart = chart
		End Sub

		Public Overloads Sub RemoveAll()
			Clear()
			mChart.Invalidate()
		End Sub

		Public Function AddNewSeries() As ChartDataSeries
			Dim s As New ChartDataSeries(mChart)
			Add(s)
			mChart.Invalidate()
			Return s
		End Function
	End Class

	Public Class ChartDataSeries
		Public ReadOnly X, Y, Y2 As ChartDataArray
		Public ReadOnly SymbolStyle As New ChartSymbolStyle
		Public ReadOnly LineStyle As New ChartLineStyle
		''' <summary>
		''' FitType is stored but never drawn, so a Spline series comes out as straight segments
		''' here, where C1Chart draws a smooth curve through the points.
		''' </summary>
		Public FitType As FitTypeEnum
		Public Label As String = ""
		Friend HoleValue As Double = Double.NaN

		Friend Sub New(ByVal chart As Control)
			X = New ChartDataArray(chart)
			Y = New ChartDataArray(chart)
			Y2 = New ChartDataArray(chart)
		End Sub

		' Points holding this value are gaps in the line.
		Public Sub IsHole(ByVal value As Double)
			HoleValue = value
		End Sub
	End Class

	Public Class ChartSymbolStyle
		Public Shape As SymbolShapeEnum
		Public Color As Color = Color.Black
		Public Size As Integer
	End Class

	Public Class ChartLineStyle
		Public Color As Color = Color.Black
		Public Thickness As Integer = 1
	End Class

	' A series' X, Y or Y2 values; each change repaints the chart.
	Public Class ChartDataArray
		Private ReadOnly mChart As Control
		Private ReadOnly mValues As New List(Of Double)

		Friend Sub New(ByVal chart As Control)
			mChart = chart
		End Sub

		Default Public ReadOnly Property Item(ByVal index As Integer) As Double
			Get
				Return mValues(index)
			End Get
		End Property

		Public ReadOnly Property Count As Integer
			Get
				Return mValues.Count
			End Get
		End Property

		Public Sub Add(ByVal value As Double)
			mValues.Add(value)
			mChart.Invalidate()
		End Sub

		Public Sub RemoveAt(ByVal index As Integer)
			mValues.RemoveAt(index)
			mChart.Invalidate()
		End Sub

		Public Sub Clear()
			mValues.Clear()
			mChart.Invalidate()
		End Sub

		Friend Sub CopyTo(ByVal target As List(Of Double), ByVal hole As Double)
			For Each v As Double In mValues
				If v <> hole Then target.Add(v)
			Next
		End Sub
	End Class

	Public Class ChartArea
		Public ReadOnly AxisX, AxisY, AxisY2 As Axis
		Public ReadOnly PlotArea As New PlotArea

		Friend Sub New(ByVal chart As Control)
			AxisX = New Axis(chart)
			AxisY = New Axis(chart)
			AxisY2 = New Axis(chart)
		End Sub

		' "X", "Y" or "Y2".
		Public ReadOnly Property Axes(ByVal name As String) As Axis
			Get
				Select Case UCase(name)
					Case "X" : Return AxisX
					Case "Y" : Return AxisY
					Case "Y2" : Return AxisY2
				End Select
				Throw New ArgumentException("No axis named " & name)
			End Get
		End Property
	End Class

	' Min and Max, once set, fix the drawn range; until then (or with AutoMax) it follows the data.
	Public Class Axis
		Private ReadOnly mChart As Control
		Private mMin As Double = 0
		Private mMax As Double = 1
		Private mAutoMin As Boolean = True
		Private mAutoMax As Boolean = True

		Public Text As String = ""
		Public Thickness As Integer = 1
		Public Origin As Double
		Public TickMajor As Integer
		Public TickMinor As Integer
		Public AutoMajor As Boolean = True
		Public UnitMinor As Double
		Public AnnoMethod As AnnotationMethodEnum
		Public ReadOnly ValueLabels As New ValueLabelsCollection

		Friend Sub New(ByVal chart As Control)
			mChart = chart
		End Sub

		Public Property Min As Double
			Get
				Return mMin
			End Get
			Set(ByVal value As Double)
				mMin = value
				mAutoMin = False
				mChart.Invalidate()
			End Set
		End Property

		Public Property Max As Double
			Get
				Return mMax
			End Get
			Set(ByVal value As Double)
				mMax = value
				mAutoMax = False
				mChart.Invalidate()
			End Set
		End Property

		Public Property AutoMax As Boolean
			Get
				Return mAutoMax
			End Get
			Set(ByVal value As Boolean)
				mAutoMax = value
				mChart.Invalidate()
			End Set
		End Property

		' The range to draw against, given the values plotted on this axis.
		Friend Sub Range(ByVal values As List(Of Double), ByRef lo As Double, ByRef hi As Double)
			lo = mMin
			hi = mMax
			If values.Count > 0 Then
				If mAutoMin Then lo = values.Min()
				If mAutoMax Then hi = values.Max()
			End If
			If Not hi > lo Then hi = lo + 1
		End Sub
	End Class

	Public Class ValueLabelsCollection
		Private ReadOnly mLabels As New List(Of KeyValuePair(Of Double, String))

		Public Sub Add(ByVal value As Double, ByVal text As String)
			mLabels.Add(New KeyValuePair(Of Double, String)(value, text))
		End Sub

		Public Sub Clear()
			mLabels.Clear()
		End Sub
	End Class

	Public Class PlotArea
		Private ReadOnly mZones() As AlarmZone = {New AlarmZone}

		Public ReadOnly Property AlarmZones(ByVal index As Integer) As AlarmZone
			Get
				Return mZones(index)
			End Get
		End Property
	End Class

	Public Class AlarmZone
		Public UpperExtent As Double
	End Class

End Namespace
