''' <summary>
''' Results window whose lb_Results lines tests read before pressing btn_OK.
''' </summary>
Public Class dialog_Results

End Class
