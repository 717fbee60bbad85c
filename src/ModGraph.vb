' Keeps chart display settings in module-level structures and copies them onto a C1Chart control.
' Callers fill gfSeries_Disp, gfMAXMIN_Range_Disp, gfAxisX_Disp and gfAxisY_Disp, usually through
' their Initialize methods. They then call Series, MAXMIN_Range, AxisX or AxisY to push the stored
' values into the chart. Graph_Init rebuilds the series list of chart group 0 before any
' per-series styling. Median_Line draws a vertical marker in chart group 1 using the axis limits
' in effect when it runs.
Option Strict Off
Option Explicit On
Imports C1.Win.C1Chart
Module ModGraph
	
	''' <summary>
	''' Style for one data series; Series uses Symbol for both the marker color and the line color.
	''' </summary>
	Public Structure TYPE_SERIES_DISP
		Dim Shape As SymbolShapeEnum 'Corr
		Dim Symbol As System.Drawing.Color 'Corr
		Dim Size As Integer
		Dim Smuse As FitTypeEnum
		Dim TicLine As Integer
        Dim Label As String

        Public Sub Initialize(ByRef Sha As SymbolShapeEnum, ByRef Sym As System.Drawing.Color, ByVal Si As Integer, ByRef Smu As FitTypeEnum, ByVal TicL As Integer, ByVal Name As String)

            Shape = Sha
            Symbol = Sym
            Size = Si
            Smuse = Smu
            TicLine = TicL
            Label = Name

        End Sub

        ''' <summary>
        ''' Resets to a fixed default style: red box markers of size 4, spline fit, line thickness 1
        ''' and the label "No Select".
        ''' </summary>
        Public Sub Initialize2()

            Shape = SymbolShapeEnum.Box
            Symbol = System.Drawing.Color.Red
            Size = 4
            Smuse = FitTypeEnum.Spline
            TicLine = 1
            Label = "No Select"

        End Sub
	End Structure
	
	
	Public gfMAXMIN_Range_Disp As TYPE_MAXMIN_RANGE_DISP
	''' <summary>
	''' Holds the Min and Max for each axis; MAXMIN_Range treats equal Min and Max as no range and
	''' leaves that axis alone.
	''' </summary>
	Public Structure TYPE_MAXMIN_RANGE_DISP
		Dim XMin As Double
		Dim XMax As Double
		Dim YMin As Double
		Dim YMax As Double
		
        Public Sub Initialize(ByVal XI As Double, ByVal XA As Double, ByVal YI As Double, ByVal YA As Double)

            XMin = XI
            XMax = XA
            YMin = YI
            YMax = YA

        End Sub
	End Structure
	
	
	Public gfAxisX_Disp As TYPE_AXISX_DISP
	Public Structure TYPE_AXISX_DISP
		Dim Tickness As Integer
		Dim Name As String
		Dim Origin As Double
		Dim TicMajor As Integer
		Dim TickMinor As Integer

        Public Sub Initialize(ByVal TicN As Integer, ByVal Name As String, ByVal Ori As Double, ByVal TicA As Integer, ByVal TicI As Integer)
            Tickness = TicN
            ' Me is needed because the parameter Name shadows the field of the same name.
            Me.Name = Name
			Origin = Ori
			TicMajor = TicA
			TickMinor = TicI
		End Sub
	End Structure
	
	
	
	Public gfAxisY_Disp As TYPE_AXISY_DISP
	
	Public Structure TYPE_AXISY_DISP
		Dim Tickness As Integer
		Dim Name As String
		Dim Origin As Double
		Dim TicMajor As Integer
        Dim TickMinor As Integer
        Public Sub Initialize(ByVal TicN As Integer, ByVal Nam As String, ByVal Ori As Double, ByVal TicA As Integer, ByVal TicI As Integer)
            Tickness = TicN
            Name = Nam
            Origin = Ori
            TicMajor = TicA
            TickMinor = TicI
        End Sub
	End Structure
	
	Public gfSeries_Disp As TYPE_SERIES_DISP
	
	
	''' <summary>
	''' Applies gfSeries_Disp to series SeriesNum of chart group 0, which must already exist, for
	''' example after Graph_Init created more than SeriesNum series.
	''' </summary>
	Public Function Series(ByVal Graph As C1.Win.C1Chart.C1Chart, ByVal SeriesNum As Integer) As Boolean
		
		Series = True
		
		Graph.ChartGroups(0).ChartData.SeriesList(SeriesNum).SymbolStyle.Shape = gfSeries_Disp.Shape
		
		Graph.ChartGroups(0).ChartData.SeriesList(SeriesNum).SymbolStyle.Color = gfSeries_Disp.Symbol
		Graph.ChartGroups(0).ChartData.SeriesList(SeriesNum).SymbolStyle.Size = gfSeries_Disp.Size
		Graph.ChartGroups(0).ChartData.SeriesList(SeriesNum).LineStyle.Color = gfSeries_Disp.Symbol
		Graph.ChartGroups(0).ChartData.SeriesList(SeriesNum).LineStyle.Thickness = gfSeries_Disp.TicLine
		Graph.ChartGroups(0).ChartData.SeriesList(SeriesNum).FitType = gfSeries_Disp.Smuse
		
		Graph.ChartGroups(0).ChartData.SeriesList(SeriesNum).Label = gfSeries_Disp.Label
		
	End Function
	
	
	
	Public Function MAXMIN_Range(ByVal Graph As C1.Win.C1Chart.C1Chart) As Boolean
		
		MAXMIN_Range = True
		
		' A zero-width range keeps the chart's current X limits, for example when both limits are
		' still 0 in a structure that was never initialized.
		If gfMAXMIN_Range_Disp.XMin <> gfMAXMIN_Range_Disp.XMax Then
			Graph.ChartArea.AxisX.Min = gfMAXMIN_Range_Disp.XMin
			Graph.ChartArea.AxisX.Max = gfMAXMIN_Range_Disp.XMax
		End If
		
		If gfMAXMIN_Range_Disp.YMin <> gfMAXMIN_Range_Disp.YMax Then
			Graph.ChartArea.AxisY.Min = gfMAXMIN_Range_Disp.YMin
			Graph.ChartArea.AxisY.Max = gfMAXMIN_Range_Disp.YMax
		End If
		
	End Function
	
	
	''' <summary>
	''' Copies gfAxisX_Disp onto the X axis: thickness, title text, origin and major and minor tick
	''' spacing.
	''' </summary>
	Public Function AxisX(ByVal Graph As C1.Win.C1Chart.C1Chart) As Boolean
		
		Graph.ChartArea.AxisX.Thickness = gfAxisX_Disp.Tickness
		Graph.ChartArea.AxisX.Text = gfAxisX_Disp.Name
		Graph.ChartArea.AxisX.Origin = gfAxisX_Disp.Origin
		Graph.ChartArea.AxisX.TickMajor = gfAxisX_Disp.TicMajor
		Graph.ChartArea.AxisX.TickMinor = gfAxisX_Disp.TickMinor
		
	End Function
	
	
	Public Function AxisY(ByVal Graph As C1.Win.C1Chart.C1Chart) As Boolean
		
		
		Graph.ChartArea.AxisY.Thickness = gfAxisY_Disp.Tickness
		Graph.ChartArea.AxisY.Text = gfAxisY_Disp.Name
		Graph.ChartArea.AxisY.Origin = gfAxisY_Disp.Origin
		Graph.ChartArea.AxisY.TickMajor = gfAxisY_Disp.TicMajor
		Graph.ChartArea.AxisY.TickMinor = gfAxisY_Disp.TickMinor
		
	End Function
	
	
	''' <summary>
	''' Replaces all series in chart group 0 with Serieses empty ones; when Serieses is 0 or below,
	''' both loops are skipped and the list stays empty.
	''' </summary>
	Public Function Graph_Init(ByVal Graph As C1.Win.C1Chart.C1Chart, ByRef Serieses As Integer) As Boolean
		
		Dim i As Integer
        Dim ChartData As ChartData
		Dim Series As ChartDataSeries
		
		ChartData = Graph.ChartGroups(0).ChartData
		
		ChartData.SeriesList.RemoveAll()
		For i = 0 To Serieses - 1
			ChartData.SeriesList.AddNewSeries()
		Next 
		ChartData = Nothing
		
		For i = 0 To Serieses - 1
			
			' Re-reads each series from the chart after the add loop, then empties its X and Y
			' data.
			Series = Graph.ChartGroups(0).ChartData.SeriesList(i)
			
			Series.X.Clear()
			Series.Y.Clear()
			
			Series.IsHole(1.0E+308)
			
			Series = Nothing
			
		Next 
		
	End Function
	
	''' <summary>
	''' Draws a vertical line at the middle of the current X range on chart group 1, spanning the
	''' secondary Y axis; for example, X limits 0 and 10 give points (5, AxisY2.Min) and (5,
	''' AxisY2.Max).
	''' </summary>
	Public Function Median_Line(ByVal Graph As C1.Win.C1Chart.C1Chart) As Boolean
        ' Creating series 0 when it is absent lets the later index 0 references succeed on a fresh
        ' group.
        If Graph.ChartGroups(1).ChartData.SeriesList.Count = 0 Then Graph.ChartGroups(1).ChartData.SeriesList.AddNewSeries()

        Dim Median As Double
        Dim mix As Double
        Dim mxx As Double
        ' The limits are read at call time, so call this after MAXMIN_Range if the line should
        ' follow a newly set range.
        mix = Graph.ChartArea.AxisX.Min
        mxx = Graph.ChartArea.AxisX.Max
        Median = (mxx + mix) / 2

        ' Clearing first keeps the series at exactly two points across repeated calls.
        Graph.ChartGroups(1).ChartData.SeriesList(0).X.Clear()
        Graph.ChartGroups(1).ChartData.SeriesList(0).Y2.Clear()

        Graph.ChartGroups(1).ChartData.SeriesList(0).X.Add(Median)
        Graph.ChartGroups(1).ChartData.SeriesList(0).Y2.Add(Graph.ChartArea.AxisY2.Min)

        Graph.ChartGroups(1).ChartData.SeriesList(0).X.Add(Median)
        Graph.ChartGroups(1).ChartData.SeriesList(0).Y2.Add(Graph.ChartArea.AxisY2.Max)

    End Function

End Module
