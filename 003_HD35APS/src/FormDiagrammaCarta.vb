' Builds a four-pane chart when the form loads, each pane plotting a sine wave whose phase is
' shifted by its pane index. The panes are filled with points and added to the master pane, then
' laid out and axis-scaled together using a temporary Graphics. Resizing, moving or clicking
' restarts the screen-saver timeout.
Imports ZedGraph

Public Class FormDiagrammaCarta
    Private Sub FormDiagrammaCarta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = NOME_DELTALOG

        CreateGraph()

    End Sub

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub CreateGraph()
        Dim master As MasterPane = zg1.MasterPane
        ' Clearing first keeps any pane already in the control out of the four-pane layout.
        master.PaneList.Clear()

        master.Title.Text = "HD35RAP-S Network"
        master.Title.IsVisible = True
        master.IsFontsScaled = False
        master.Fill = New Fill(Color.Black, Color.Black, 45.0F)
        master.Margin.All = 10
        master.Legend.IsVisible = True
        master.Legend.Position = LegendPos.TopCenter

        Dim rotator As New ColorSymbolRotator

        For i As Integer = 0 To 3
            Dim mySourcePane As GraphPane = New GraphPane(New RectangleF(10, 10, 10, 10), "Titolo", "Asse x", "Asse y")
            mySourcePane.Fill = New Fill(Color.White, Color.LightYellow, 45.0F)
            mySourcePane.BaseDimension = 6

            With mySourcePane

                Dim list As New PointPairList
                For x As Integer = 0 To 35
                    Dim x1 As Double = Convert.ToDouble(x + 5)
                    ' The pane index shifts the phase, so y stays between 1.5 and 7.5; for
                    ' example, i=0 and x=0 give 3*(1.5+0)=4.5, plotted at x1=5.
                    Dim y1 As Double = 3 * (1.5 + Math.Sin(Convert.ToDouble(x) * 0.2 + Convert.ToDouble(i)))
                    list.Add(x1, y1)
                Next

                Dim curve As LineItem = .AddCurve("", list, rotator.NextColor, rotator.NextSymbol)
                curve.Symbol.Fill = New Fill(Color.White)

                master.Add(mySourcePane)
            End With


        Next

        Dim g As Graphics = zg1.CreateGraphics()
        ' Layout and axis scaling run only after every pane is added, so that all four are
        ' arranged and scaled.
        master.SetLayout(g, PaneLayout.SquareColPreferred)
        master.AxisChange(g)
        g.Dispose()


    End Sub

    Private Sub Zg1_MouseClick(sender As Object, e As MouseEventArgs) Handles zg1.MouseClick, Me.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
