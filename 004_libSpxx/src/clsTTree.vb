' Shared helpers fill a TreeView with one root node holding the parameter names of a chosen type,
' then read checked or selected nodes back as text. The readers cut a node's text or name at its
' first "(", so labels with a bracketed suffix yield only the part before it.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports PCLASS_B001.pub

Public Class clsTTree

    '使用方法:
    '    Private clsTTree as new clsTTree
    '    Call  clsTTree.SetCsbTreeView(ds, Me.TrvTreeView, "品牌")
    '参数:
    '    ds       DataSet
    '    tvIN     TreeView
    '     TypeName   dsCsb.参数表.CS_TypeNameField
    Public Shared Sub SetCsbTreeView(ByVal dsCsbIn As dsCsb, ByVal tvIn As Object, ByVal TypeName As String)
        ' tvIn is late-bound as Object, so at run time it must expose a Nodes collection. Children
        ' go under Nodes(0), which is the new root only when the tree starts empty. Rows come from
        ' 参数表 where CS_TypeName equals TypeName, in Select's order, and "其它" is then appended
        ' last. On an error the exception is traced and shown in a message box, and nodes already
        ' added stay.
        Try
            tvIn.Nodes.Add("所有类别")

            Dim rowM As dsCsb.参数表Row
            Dim row As DataRow
            For Each row In dsCsbIn.参数表.Select("CS_TypeName='" & TypeName & "'")
                rowM = CType(row, dsCsb.参数表Row)
                tvIn.Nodes(0).Nodes.Add(rowM.CS_ParaName)
            Next
            tvIn.Nodes(0).Nodes.Add("其它")
        Catch ex As Exception
            TraceError(ex)
            MsgBox("生成树出错:" & ex.Message)
        End Try
    End Sub

    'Private clsTTree as new clsTTree
    '获取TreeView控件所有选中的节点（形式pp1','pp2','所有类别','其它等)
    '参数:
    '    tvIN     TreeView
    Public Shared Function GetTreeViewAllCheckedNodeText(ByVal tvIn As System.Windows.Forms.TreeView) As String
        ' Collects every checked node's text depth-first, a parent before its children, each
        ' followed by "','". A checked "pp1(3)" with a checked child "pp2" gives "pp1','pp2','";
        ' no checked nodes give "".
        Dim strText As String = ""
        GetTraversTree(tvIn.Nodes, strText)
        Return strText
    End Function

    Private Shared Sub GetTraversTree(ByVal nodes As System.Windows.Forms.TreeNodeCollection, ByRef strText As String)
        Try
            Dim node As System.Windows.Forms.TreeNode
            Dim iRtn As Integer
            Dim strRtn As String
            For Each node In nodes
                If node.Checked Then
                    strRtn = node.Text
                    iRtn = strRtn.IndexOf("(")
                    ' A "(" at index 0 is not trimmed here, whereas the selected-node readers
                    ' would return an empty string for it.
                    If iRtn > 0 Then
                        strText &= strRtn.Substring(0, iRtn) & "','"
                    Else
                        strText &= strRtn & "','"
                    End If
                End If
                GetTraversTree(node.Nodes, strText)
            Next
        Catch ex As Exception
            TraceError(ex)
        End Try
    End Sub

    Public Shared Function GetTreeViewSelectedNodeText(ByVal tvIn As System.Windows.Forms.TreeView) As String
        Dim rt As String = ""
        ' Returns "" when nothing is selected; otherwise the text before the first "(", so
        ' "abc(12)" becomes "abc".
        If Not IsNothing(tvIn.SelectedNode) Then
            rt = tvIn.SelectedNode.Text
        End If
        '处理时间轴的包含名列之类
        If rt.Contains("(") Then
            rt = rt.Substring(0, rt.IndexOf("("))
        End If

        Return rt
    End Function

    Public Shared Function GetTreeViewSelectedNodeName(ByVal tvIn As System.Windows.Forms.TreeView) As String
        Dim rt As String = ""
        ' Applies the same trimming to the node's Name rather than its Text.
        If Not IsNothing(tvIn.SelectedNode) Then
            rt = tvIn.SelectedNode.Name
        End If
        '处理时间轴的包含名列之类
        If rt.Contains("(") Then
            rt = rt.Substring(0, rt.IndexOf("("))
        End If
        Return rt
    End Function

    Public Shared Function GetTreeViewSelectedNodeParentName(ByVal tvIn As System.Windows.Forms.TreeView) As String
        Dim rt As String = ""
        ' Returns "" when no node is selected or the selected node is a root.
        If Not IsNothing(tvIn.SelectedNode) Then
            If Not IsNothing(tvIn.SelectedNode.Parent) Then
                rt = tvIn.SelectedNode.Parent.Name
            End If
        End If
        '处理时间轴的包含名列之类
        If rt.Contains("(") Then
            rt = rt.Substring(0, rt.IndexOf("("))
        End If
        Return rt
    End Function

End Class
