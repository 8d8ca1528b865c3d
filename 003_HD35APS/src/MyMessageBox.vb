''' <summary>Three-answer question box of the main program.</summary>
Public Class MyMessageBox

    ''' <summary>
    ''' Asks <paramref name="testo"/> and returns the answer as text: "1" for Yes, "2" for Cancel
    ''' (also when the box is closed), "3" for No.
    ''' </summary>
    Public Shared Function ShowBox(ByVal testo As String, ByVal titolo As String) As String
        Select Case MessageBox.Show(testo, titolo, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes
                Return "1"
            Case DialogResult.No
                Return "3"
            Case Else
                Return "2"
        End Select
    End Function

End Class
