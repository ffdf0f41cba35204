''' <summary>
''' Lets the user build a tree of named nodes and keep it in a text file or in the Tree table of a
''' dataset. In the file, each node collection is written as its count, then each node's text
''' followed by its own children in the same form, so SaveTree and LoadTree must walk the tree in
''' the same depth-first order. The table holds one row per node with its text and its parent's
''' text, where an empty parent text marks a root. SaveTreeToDB writes these rows, and
''' LoadTreeFromDB rebuilds the tree by selecting children by parent text.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim NN As String
        NN = InputBox("Enter the name of the node", "")
        ' With no node selected the new node goes at the top level; otherwise it becomes a child
        ' of the selected node.
        If TreeView1.SelectedNode Is Nothing Then
            TreeView1.Nodes.Add(NN)
        Else
            TreeView1.SelectedNode.Nodes.Add(NN)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim F As IO.StreamWriter
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        F = New IO.StreamWriter(SaveFileDialog1.FileName)

        SaveTree(TreeView1.Nodes, F)

        F.Close()
    End Sub
    Sub SaveTree(ByVal ND As TreeNodeCollection, ByVal F As IO.StreamWriter)
        Dim k As Integer
        F.WriteLine(ND.Count)
        For k = 0 To ND.Count - 1
            F.WriteLine(ND.Item(k).Text)
            SaveTree(ND.Item(k).Nodes, F)
        Next k
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim F As IO.StreamReader
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        TreeView1.Nodes.Clear()
        F = New IO.StreamReader(OpenFileDialog1.FileName)

        Try
            LoadTree(TreeView1.Nodes, F)
        Finally
            F.Close()
        End Try
    End Sub
    Sub LoadTree(ByVal ND As TreeNodeCollection, ByVal F As IO.StreamReader)
        Dim k, n As Integer
        Dim Txt As String
        Dim AN As TreeNode
        ' The count line is converted implicitly to Integer; a count of zero ends this level
        ' without reading further lines.
        n = F.ReadLine
        For k = 0 To n - 1
            Txt = F.ReadLine
            AN = ND.Add(Txt)
            LoadTree(AN.Nodes, F)
        Next k
    End Sub

    Private Sub TreeBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.TreeBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.Test_treeDataSet)

    End Sub

   

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TreeTableAdapter.Fill(Me.Test_treeDataSet.Tree)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim R As DataRow
        ' The saved tree replaces the stored one, so the stored rows are deleted first.
        TreeTableAdapter.Fill(Test_treeDataSet.Tree)
        For Each R In Test_treeDataSet.Tree.Select()
            R.Delete()
        Next
        TableAdapterManager.UpdateAll(Test_treeDataSet)
        SaveTreeToDB("", TreeView1.Nodes)
    End Sub

    Sub SaveTreeToDB(ByVal ParentNode As String, ByVal ND As TreeNodeCollection)
        Dim k As Integer
        For k = 0 To ND.Count - 1
            ' Root nodes get an empty parent text, which matches the filter LoadTreeFromDB starts
            ' with.
            TreeTableAdapter.Insert(ND.Item(k).Text, ParentNode)
            SaveTreeToDB(ND.Item(k).Text, ND.Item(k).Nodes)
        Next k
    End Sub
 
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.TreeView1.Nodes.Clear()
        TreeTableAdapter.Fill(Test_treeDataSet.Tree)
        LoadTreeFromDB(TreeView1.Nodes, "")
    End Sub

    Sub LoadTreeFromDB(ByVal ND As TreeNodeCollection, ByVal ParentNode As String)
        Dim k, n As Integer
        Dim AN As TreeNode
        ' Doubling single quotes keeps a node text that contains an apostrophe valid inside the
        ' filter string.
        Dim T As DataRow() = Test_treeDataSet.Tree.Select("parentnodetext='" & Replace(ParentNode, "'", "''") & "'")
        n = T.Count
        For k = 0 To n - 1
            AN = ND.Add(T(k)("NodeText"))
            ' Children are found by the parent's text alone, so every row whose parent text
            ' matches this text is attached here.
            LoadTreeFromDB(AN.Nodes, AN.Text)
        Next k

    End Sub

End Class
