' A dialog for choosing print items, kept in step with a shared 1-based Boolean array PrintSelect,
' in four tree groups. The groups map to slots 1–4, 5–11, 12–15 and 16–19. Load copies the array
' into the checkboxes, a group-node check writes its whole slot range at once, and OK copies each
' child's check back before closing. Text comparison makes the Tag tests in AfterCheck
' case-insensitive.
Option Compare Text

Imports System.Windows.Forms

Public Class PrintSelection
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The child at index i of the first group maps to slot i+1, so the third child (i=2) is
        ' slot 3. Each group's offset assumes the group sizes, so an extra child would spill into
        ' the next group's first slot.
        For i As Integer = 0 To TreeView1.Nodes(0).Nodes.Count - 1
            ' The slot is cleared first so an item unchecked since the last OK is dropped, not
            ' left selected.
            PrintSelect(i + 1) = False
            If TreeView1.Nodes(0).Nodes(i).Checked = True Then
                PrintSelect(i + 1) = True
            End If
        Next
        ' Second group starts at slot 5: child i=6, the seventh, lands on slot 11.
        For i As Integer = 0 To TreeView1.Nodes(1).Nodes.Count - 1
            PrintSelect(i + 5) = False
            If TreeView1.Nodes(1).Nodes(i).Checked = True Then
                PrintSelect(i + 5) = True
            End If
        Next
        ' Third group: child i maps to slot i+12, covering slots 12–15.
        For i As Integer = 0 To TreeView1.Nodes(2).Nodes.Count - 1
            PrintSelect(i + 12) = False
            If TreeView1.Nodes(2).Nodes(i).Checked = True Then
                PrintSelect(i + 12) = True
            End If
        Next
        ' Fourth group: child i maps to slot i+16, covering slots 16–19.
        For i As Integer = 0 To TreeView1.Nodes(3).Nodes.Count - 1
            PrintSelect(i + 16) = False
            If TreeView1.Nodes(3).Nodes(i).Checked = True Then
                PrintSelect(i + 16) = True
            End If
        Next
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel does not copy the child checks back into the array.
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Children are filled before parents. A parent is then checked only when every slot in its
    ''' range is True, so a group with one False slot shows its children individually.
    ''' </summary>
    Private Sub PrintSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i As Integer = 0 To TreeView1.Nodes(0).Nodes.Count - 1
            TreeView1.Nodes(0).Nodes(i).Checked = PrintSelect(i + 1)
        Next
        For i As Integer = 0 To TreeView1.Nodes(1).Nodes.Count - 1
            TreeView1.Nodes(1).Nodes(i).Checked = PrintSelect(i + 5)
        Next
        For i As Integer = 0 To TreeView1.Nodes(2).Nodes.Count - 1
            TreeView1.Nodes(2).Nodes(i).Checked = PrintSelect(i + 12)
        Next
        For i As Integer = 0 To TreeView1.Nodes(3).Nodes.Count - 1
            TreeView1.Nodes(3).Nodes(i).Checked = PrintSelect(i + 16)
        Next
        ' Setting a parent's Checked raises AfterCheck, which writes True to the same slots again
        ' and rechecks the children, leaving the state unchanged.
        If PrintSelect(1) And PrintSelect(2) And PrintSelect(3) And PrintSelect(4) Then TreeView1.Nodes(0).Checked = True
        If PrintSelect(5) And PrintSelect(6) And PrintSelect(7) And PrintSelect(8) And PrintSelect(9) And PrintSelect(10) And PrintSelect(11) Then TreeView1.Nodes(1).Checked = True
        If PrintSelect(12) And PrintSelect(13) And PrintSelect(14) And PrintSelect(15) Then TreeView1.Nodes(2).Checked = True
        If PrintSelect(16) And PrintSelect(17) And PrintSelect(18) And PrintSelect(19) Then TreeView1.Nodes(3).Checked = True
    End Sub
    ''' <summary>
    ''' The event also fires for each child set in the loops below, but those nodes match none of
    ''' the Tag tests, so nothing further happens. Checking a single child changes no slot here; OK
    ''' picks it up.
    ''' </summary>
    Private Sub TreeView1_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck
        ' Group node A owns slots 1–4. Checking or unchecking it writes the whole range in one
        ' step.
        If e.Node.Tag = "A" Then
            If e.Node.Checked Then
                PrintSelect(1) = True
                PrintSelect(2) = True
                PrintSelect(3) = True
                PrintSelect(4) = True
            Else
                PrintSelect(1) = False
                PrintSelect(2) = False
                PrintSelect(3) = False
                PrintSelect(4) = False
            End If
            ' The new slot values are pushed down so every child mirrors the group's state.
            For i As Integer = 0 To TreeView1.Nodes(0).Nodes.Count - 1
                TreeView1.Nodes(0).Nodes(i).Checked = PrintSelect(i + 1)
            Next
        End If
        ' Group B owns slots 5–11, the largest range.
        If e.Node.Tag = "B" Then
            If e.Node.Checked Then
                PrintSelect(5) = True
                PrintSelect(6) = True
                PrintSelect(7) = True
                PrintSelect(8) = True
                PrintSelect(9) = True
                PrintSelect(10) = True
                PrintSelect(11) = True
            Else
                PrintSelect(5) = False
                PrintSelect(6) = False
                PrintSelect(7) = False
                PrintSelect(8) = False
                PrintSelect(9) = False
                PrintSelect(10) = False
                PrintSelect(11) = False
            End If
            For i As Integer = 0 To TreeView1.Nodes(1).Nodes.Count - 1
                TreeView1.Nodes(1).Nodes(i).Checked = PrintSelect(i + 5)
            Next
        End If
        ' Group C owns slots 12–15.
        If e.Node.Tag = "C" Then
            If e.Node.Checked Then
                PrintSelect(12) = True
                PrintSelect(13) = True
                PrintSelect(14) = True
                PrintSelect(15) = True
            Else
                PrintSelect(12) = False
                PrintSelect(13) = False
                PrintSelect(14) = False
                PrintSelect(15) = False
            End If
            For i As Integer = 0 To TreeView1.Nodes(2).Nodes.Count - 1
                TreeView1.Nodes(2).Nodes(i).Checked = PrintSelect(i + 12)
            Next
        End If
        ' Group D owns slots 16–19.
        If e.Node.Tag = "D" Then
            If e.Node.Checked Then
                PrintSelect(16) = True
                PrintSelect(17) = True
                PrintSelect(18) = True
                PrintSelect(19) = True
            Else
                PrintSelect(16) = False
                PrintSelect(17) = False
                PrintSelect(18) = False
                PrintSelect(19) = False
            End If
            For i As Integer = 0 To TreeView1.Nodes(3).Nodes.Count - 1
                TreeView1.Nodes(3).Nodes(i).Checked = PrintSelect(i + 16)
            Next
        End If
    End Sub
End Class
