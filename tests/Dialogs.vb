<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Dialogs

    ' Hands the next form that opens, such as a modal dialog, to Act from a timer, since the
    ' code under test waits inside that form's message loop.
    Sub WhenShown(ByVal Act As Action(Of Form))
        Dim Before As Integer = Application.OpenForms.Count
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               If Application.OpenForms.Count <= Before Then Exit Sub
                               T.Stop()
                               Act(Application.OpenForms(Application.OpenForms.Count - 1))
                           End Sub
        T.Start()
    End Sub

    ' Types Txt into the next dialog's text box, as an InputBox shows it, and accepts it.
    Sub Answer(ByVal Txt As String)
        WhenShown(Sub(D)
                      D.Controls.OfType(Of TextBox).First().Text = Txt
                      CType(D.AcceptButton, Button).PerformClick()
                  End Sub)
    End Sub

    ' Presses the next dialog's accept button, or its cancel button: a file dialog takes the
    ' file name that the test has set beforehand.
    Sub Press(ByVal Accept As Boolean)
        WhenShown(Sub(D) CType(If(Accept, D.AcceptButton, D.CancelButton), Button).PerformClick())
    End Sub

    ' The tree as text: each node's text with its children in brackets.
    Function Shape(ByVal ND As TreeNodeCollection) As String
        Return String.Concat(ND.Cast(Of TreeNode).Select(Function(N) N.Text & If(N.Nodes.Count = 0, "", "(" & Shape(N.Nodes) & ")") & ";"))
    End Function

End Module
