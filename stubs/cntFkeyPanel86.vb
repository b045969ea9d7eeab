' Stand-in for the maker's 800x600 function-key panel library (cntFkeyPanel86): the same 24-key panel as
' cntFkeyPanel.cntFkeyPanel, laid out to the dialog's width.
Namespace Global.cntFkeyPanel86

    Public Class cntFkeyPanel86
        Inherits Global.cntFkeyPanel.cntFkeyPanel
    End Class

End Namespace
