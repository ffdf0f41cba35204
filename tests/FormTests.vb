''' <summary>
''' Drives Form1's buttons through the dialogs they open, then checks the tree's shape or the text
''' file written. Each test queues the dialog's answer with Answer or Press before clicking, because
''' the click waits inside the dialog until it closes. Dir is a temp folder for each instance,
''' removed by Dispose.
''' </summary>
Public Class FormTests
    Implements IDisposable

    Private ReadOnly Dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(Dir, True)
    End Sub

    ''' <summary>
    ''' The caller owns the returned form and disposes it.
    ''' </summary>
    Private Shared Function TreeAB() As Form1
        Dim F As New Form1
        F.Show()
        F.TreeView1.Nodes.Add("A").Nodes.Add("B")
        Return F
    End Function

    <Fact>
    Public Sub AddNodeAddsRootWithoutSelectionElseChildOfSelected()
        Using F As New Form1
            F.Show()
            Answer("A")
            F.Button1.PerformClick()
            ' With nothing selected, A became a root; selecting it makes the next added node its
            ' child.
            F.TreeView1.SelectedNode = F.TreeView1.Nodes(0)
            Answer("B")
            F.Button1.PerformClick()
            Assert.Equal("A(B;);", Shape(F.TreeView1.Nodes))
        End Using
    End Sub

    <Fact>
    Public Sub SaveToTxtWritesCountsAndTextsAndCancelWritesNothing()
        Dim Saved As String = IO.Path.Combine(Dir, "saved.txt")
        Dim Cancelled As String = IO.Path.Combine(Dir, "cancelled.txt")
        Using F As Form1 = TreeAB()
            F.SaveFileDialog1.FileName = Saved
            Press(True)
            F.Button2.PerformClick()
            ' Each node's child count comes before the nodes. Here there is 1 root, then A, then
            ' A's 1 child B, then B's 0 children.
            Assert.Equal(New String() {"1", "A", "1", "B", "0"}, IO.File.ReadAllLines(Saved))
            F.SaveFileDialog1.FileName = Cancelled
            Press(False)
            F.Button2.PerformClick()
            Assert.False(IO.File.Exists(Cancelled))
        End Using
    End Sub

    <Fact>
    Public Sub OpenTxtReplacesTreeAndCancelLeavesIt()
        Dim Path As String = IO.Path.Combine(Dir, "tree.txt")
        ' This file holds 2 roots: X with one child Y, and Z with none.
        IO.File.WriteAllLines(Path, New String() {"2", "X", "1", "Y", "0", "Z", "0"})
        Using F As Form1 = TreeAB()
            ' The cancelled open comes first, so the unchanged A(B) tree shows that cancelling
            ' leaves it alone.
            Press(False)
            F.Button3.PerformClick()
            Assert.Equal("A(B;);", Shape(F.TreeView1.Nodes))
            F.OpenFileDialog1.FileName = Path
            Press(True)
            F.Button3.PerformClick()
            Assert.Equal("X(Y;);Z;", Shape(F.TreeView1.Nodes))
        End Using
    End Sub

End Class
