' Saves the scale and scroll combo selections to a text file when the form closes, and supplies
' statistics helpers over lists of doubles. The statistics functions are independent of each other
' and of the form state. Each one returns 0 for an empty list.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text
Partial Public Class FormViewSQL
    Inherits System.Windows.Forms.Form

    'ridefinire la chiusura
    Private Sub FormViewSQL_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' chiusura finestra
        Dim sValScaleScroll As String = ""
        ' The saved text is the two selected indexes joined by ";", for example "2;1". An
        ' unselected combo contributes "-1".
        sValScaleScroll &= ComboBox_Scale.SelectedIndex.ToString
        sValScaleScroll &= ";"
        sValScaleScroll &= ComboBox_Scroll.SelectedIndex.ToString
        sValScaleScroll = sValScaleScroll.Trim()

        ' The file is overwritten as ASCII text. DirectoryIni is concatenated directly, so it must
        ' already end with a path separator.
        File.WriteAllText(Variabili.DirectoryIni & "scale_scroll.txt", sValScaleScroll, Encoding.ASCII)
        Me.Dispose()
    End Sub

    '*****************************************************************************************
    'gstione calcoli
    Private Function Calc_max(ByVal listaValori As List(Of Double)) As Double
        Dim maxValue As Double = 0
        If listaValori.Count > 0 Then
            maxValue = listaValori(0)
            For I As Integer = 0 To listaValori.Count - 1
                ' Using <= means equal values simply reassign the same maximum, so ties do no
                ' harm.
                If maxValue <= listaValori(I) Then
                    maxValue = listaValori(I)
                End If
            Next
        End If

        Return maxValue
    End Function
    Private Function Calc_min(ByVal listaValori As List(Of Double)) As Double
        Dim minValue As Double = 0
        Dim Count As Integer = listaValori.Count
        If Count > 0 Then
            minValue = listaValori(0)
            For I As Integer = 0 To Count - 1
                ' Starts from the first element, so the list needs no sentinel value.
                If minValue >= listaValori(I) Then
                    minValue = listaValori(I)
                End If
            Next
        End If
        Return minValue
    End Function
    Private Function Calc_avg(ByVal listaValori As List(Of Double)) As Double
        Dim Value As Double = 0
        Dim Count As Integer = listaValori.Count
        If Count > 0 Then
            Value = listaValori(0)
            For I As Integer = 1 To Count - 1
                Value = Value + listaValori(I)
            Next
            ' Divides by the element count. For example, [2, 4, 9] sums to 15 and gives 5.
            Value = Value / Convert.ToDouble(Count)
        End If

        Return Value
    End Function

    Private Function Calc_devStd(ByVal listaValori As List(Of Double)) As Double
        Dim variance As Double = 0
        Dim Count As Integer = listaValori.Count
        Dim mean As Double = 0
        If Count > 0 Then
            For I As Integer = 0 To Count - 1
                mean = mean + listaValori(I)
            Next
            mean = mean / Count
            For I As Integer = 0 To Count - 1
                variance = variance + Math.Pow((listaValori(I) - mean), 2)
            Next
            ' This is the population standard deviation, since it divides by Count rather than
            ' Count-1. For [2, 4], the mean is 3, the squared deviations sum to 2, and 2/2 = 1, so
            ' the result is 1.
            variance = Math.Sqrt(variance / Count)
        End If

        Return variance
    End Function

    '*************************************************************************************
End Class
