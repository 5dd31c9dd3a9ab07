Imports System.Data.SqlClient

Namespace Gspxx

    ''' <summary>
    ''' 远程商品库: categories, per-category counts and goods (with their download counts) of the
    ''' shared goods library on the remote database (tables GSPXX, DICT_SPLB; views VW_SPXX,
    ''' VW_GSPXX_CLICK, VW_GSPXX_LBTJ; schema in GSpxx.sql, created on first use). The connection string is the remote
    ''' one the business layer hands to init.
    ''' </summary>
    Public Class clsTGSpxx

        Private strConn As String = ""

        Public Sub init(ByVal strConnIn As String)
            strConn = strConnIn
        End Sub

        ''' <summary>Fills tableName of dsIn from a parameterised query (the table is emptied first).</summary>
        Private Function FillTable(ByVal dsIn As DataSet, ByVal strTable As String, ByVal strSql As String, ByVal ParamArray paras() As SqlParameter) As Integer
            dsIn.Tables(strTable).Clear()
            EnsureGDb(strConn)
            Using cnn As New SqlConnection(strConn)
                Using cmd As New SqlCommand(strSql, cnn)
                    For Each p As SqlParameter In paras
                        cmd.Parameters.Add(p)
                    Next
                    Using da As New SqlDataAdapter(cmd)
                        Return da.Fill(dsIn, strTable)
                    End Using
                End Using
            End Using
        End Function

        ''' <summary>远程商品类别字典</summary>
        Public Function GetRemoteDictSplb(ByVal dsIn As dsGSplbSpxx) As dsGSplbSpxx
            FillTable(dsIn, "DICT_SPLB", "select SPLBID,SPLB from DICT_SPLB order by SPLBID")
            Return dsIn
        End Function

        ''' <summary>
        ''' Builds the check-box tree of the remote categories: one root "所有类别" with one node per
        ''' category (Text and Name the category name).
        ''' </summary>
        Public Sub SetDictSplbTreeView(ByVal dsIn As dsGSplbSpxx, ByVal tvIn As System.Windows.Forms.TreeView)
            tvIn.Nodes.Clear()
            Dim nodeRoot As System.Windows.Forms.TreeNode = tvIn.Nodes.Add("所有类别", "所有类别")
            For Each row As DataRow In dsIn.DICT_SPLB.Rows
                If Not row.IsNull("SPLB") Then
                    Dim strSplb As String = CStr(row("SPLB")).Trim
                    If strSplb <> "" Then nodeRoot.Nodes.Add(strSplb, strSplb)
                End If
            Next
        End Sub

        ''' <summary>各类别的商品数量</summary>
        Public Function GetRemoteSplbTj(ByVal dsIn As dsGSpxxLbtj) As dsGSpxxLbtj
            FillTable(dsIn, "VW_GSPXX_LBTJ", "select SPLB,DCOUNT from VW_GSPXX_LBTJ order by SPLB")
            Return dsIn
        End Function

        ''' <summary>一个类别的商品及下载次数(多的在前)</summary>
        Public Function GetGSpxxClickBySplb(ByVal dsIn As dsGSpxxClick, ByVal strSplb As String) As dsGSpxxClick
            FillTable(dsIn, "VW_GSPXX_CLICK", "select SPTM,SPMC,SPLB,CLICKCOUNTS from VW_GSPXX_CLICK where SPLB=@SPLB order by CLICKCOUNTS desc,SPTM",
                      New SqlParameter("@SPLB", SqlDbType.NVarChar, 50) With {.Value = strSplb})
            Return dsIn
        End Function

        ''' <summary>
        ''' Remote goods (VW_SPXX) that match a where clause built by the caller (for example
        ''' " 所属类别 in ('a','b') "); an empty clause gives every row.
        ''' </summary>
        Public Function GetRemoteVwSpxx(ByVal dsIn As dsGSpxx, ByVal strWhere As String) As dsGSpxx
            Dim strSql As String = "select 操作ID,商品条码,商品名称,所属类别,商品简码,生产厂商,规格型号,商品单位,操作员 from VW_SPXX"
            If Not String.IsNullOrEmpty(strWhere) AndAlso strWhere.Trim <> "" Then strSql &= " where " & strWhere
            FillTable(dsIn, "VW_SPXX", strSql)
            Return dsIn
        End Function

        ''' <summary>Remote goods with one barcode.</summary>
        Public Function GetRemoteVwSpxxBySptm(ByVal dsIn As dsGSpxx, ByVal strSptm As String) As dsGSpxx
            FillTable(dsIn, "VW_SPXX", "select 操作ID,商品条码,商品名称,所属类别,商品简码,生产厂商,规格型号,商品单位,操作员 from VW_SPXX where 商品条码=@SPTM",
                      New SqlParameter("@SPTM", SqlDbType.VarChar, 50) With {.Value = strSptm})
            Return dsIn
        End Function

        ''' <summary>Counts one more download of each goods row given (by barcode).</summary>
        Public Function AddGSpxxClick(ByVal dsIn As dsGSpxx) As Integer
            Dim iRet As Integer = 0
            EnsureGDb(strConn)
            Using cnn As New SqlConnection(strConn)
                cnn.Open()
                For Each row As dsGSpxx.VW_SPXXRow In dsIn.VW_SPXX.Rows
                    Using cmd As New SqlCommand("update GSPXX set 点击次数=isnull(点击次数,0)+1 where 商品条码=@SPTM", cnn)
                        cmd.Parameters.Add("@SPTM", SqlDbType.VarChar, 50).Value = row.商品条码
                        iRet += cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
            Return iRet
        End Function

    End Class

End Namespace
