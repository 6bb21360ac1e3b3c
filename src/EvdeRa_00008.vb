Public Class EvdeRa_00008
    Friend Sub New(ByVal yHelpingId As String, ByVal yHelpDataSet As DataSet)
        InitializeComponent()
    End Sub
End Class
