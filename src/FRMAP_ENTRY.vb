' Designer-built form with only its initialising constructor.
Public Partial Class FRMAP_ENTRY

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
