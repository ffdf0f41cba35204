Imports WindowsApplication64.test_treeDataSetTableAdapters

Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' The folder gets a random name under the temp path, so each test instance copies its database
    ''' and writes its files into a folder of its own.
    ''' </summary>
    Private ReadOnly Dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    ' Each test works on an empty copy of the shipped database, which the connection string
    ' names relative to the working folder.
    Public Sub New()
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "test tree.db"), IO.Path.Combine(Dir, "test tree.db"))
        ' This runs after the copy, so the relative database name now points at the fresh copy;
        ' the working folder is process-wide, which is one reason the assembly attribute in
        ' Dialogs turns off parallel tests.
        Environment.CurrentDirectory = Dir
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The working folder is put back before the temp folder is deleted, so nothing keeps
        ' resolving paths inside a folder that no longer exists.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        IO.Directory.Delete(Dir, True)
    End Sub

    ' The Tree table's rows as "text<parent", sorted.
    Private Shared Function Rows() As String()
        Dim DS As New test_treeDataSet
        Call New TreeTableAdapter().Fill(DS.Tree)
        ' A root A stored with an empty parent becomes "A<", and its child B becomes "B<A".
        ' Sorting makes the assertions independent of the order the adapter returns rows in.
        Return DS.Tree.Select(Function(R) R.NodeText & "<" & R.ParentNodeText).OrderBy(Function(S) S).ToArray()
    End Function

    <Fact>
    Public Sub StartOpensForm1WithTheTreeTableFilled()
        Call New TreeTableAdapter().Insert("A", "")
        Dim Shown As Form = Nothing
        ' This is queued before Main because Main blocks in the form's message loop; closing the
        ' form from the timer lets Main return.
        WhenShown(Sub(F)
                      Shown = F
                      F.Close()
                  End Sub)
        WindowsApplication64.My.MyApplication.Main(New String() {})
        Assert.Equal("A", CType(Shown, Form1).Test_treeDataSet.Tree(0).NodeText)
    End Sub

    <Fact>
    Public Sub SaveToDBInsertsARowANodeWithItsParentsText()
        Using F As New Form1
            F.Show()
            F.TreeView1.Nodes.Add("A").Nodes.Add("B")
            F.Button4.PerformClick()
            Assert.Equal(New String() {"A<", "B<A"}, Rows())
            ' Saving again replaces the stored tree.
            F.TreeView1.Nodes(0).Nodes(0).Remove()
            F.TreeView1.Nodes(0).Nodes.Add("C")
            F.Button4.PerformClick()
            Assert.Equal(New String() {"A<", "C<A"}, Rows())
            ' A name that differs only in case is refused, as the data set's key refuses it on loading.
            F.TreeView1.Nodes(0).Nodes.Add("c")
            Assert.Throws(Of Odbc.OdbcException)(Sub() F.Button4.PerformClick())
            ' The refused save leaves the stored rows exactly as the previous save left them.
            Assert.Equal(New String() {"A<", "C<A"}, Rows())
        End Using
    End Sub

    <Fact>
    Public Sub OpenTreeInDBRebuildsTheSavedTree()
        Using F As New Form1
            F.Show()
            ' The apostrophe checks that a quote in a node's text survives the save and reload.
            F.TreeView1.Nodes.Add("O'Brien").Nodes.Add("B").Nodes.Add("C")
            F.TreeView1.Nodes.Add("D")
            F.Button4.PerformClick()
            ' The expected shape shows the nesting rebuilt from each row's parent text, three
            ' levels deep under O'Brien, with D as a second root.
            F.Button5.PerformClick()
            Assert.Equal("O'Brien(B(C;););D;", Shape(F.TreeView1.Nodes))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateAllWritesInsertedUpdatedAndDeletedRows()
        Dim DS As New test_treeDataSet
        Dim Manager As New TableAdapterManager With {.TreeTableAdapter = New TreeTableAdapter()}
        DS.Tree.AddTreeRow("A", "")
        DS.Tree.AddTreeRow("B", "A")
        Manager.UpdateAll(DS)
        Assert.Equal(New String() {"A<", "B<A"}, Rows())
        ' One UpdateAll call writes an updated row (B), a deleted row (A) and a new row (C). The
        ' result is B as a root and C as its child.
        DS.Tree.FindByNodeText("B").ParentNodeText = ""
        DS.Tree.FindByNodeText("A").Delete()
        DS.Tree.AddTreeRow("C", "B")
        Manager.UpdateAll(DS)
        Assert.Equal(New String() {"B<", "C<B"}, Rows())
    End Sub

End Class
