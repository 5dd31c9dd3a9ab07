' Data-access helpers for the VVINFO and VVRIGHT tables, the 商品信息 product table and the 库存统计
' stock-statistics table, plus one search-clause builder. Each query is built as SQL text: VV IDs
' pass through VVIdToSql and string values have their single quotes doubled. Two shared values
' shape the SQL. gVvCoId picks the company's ID block and CO_ID, and dtMe selects backend-specific
' SQL and, for uploads, which connection is read. Failures are mostly traced through clsTTrace and
' turned into -1, False or the caller's dataset. TrnTodaySpxsUp reads the 库存统计 table that
' GetSpkcTjxx rebuilds.
Imports PCLASS_B001.pub
Imports libUser
Imports PCLASS_C001.pub

Partial Public Class clsTSpxx

    ''' <summary>
    ''' Turns a VV ID into the numeric text placed in SQL, so only a signed integer can reach the
    ''' statement. The input is trimmed and parsed with the invariant culture: " 12345 " gives
    ''' "12345" and "-7" gives "-7". Text such as "12a" or an empty string throws a FormatException,
    ''' and a value beyond the Long range throws an OverflowException. Every caller here runs it
    ''' inside a Try, so a bad ID becomes -1, False or Nothing.
    ''' </summary>
    Private Function VVIdToSql(ByVal strVVId As String) As String
        Return Long.Parse(strVVId.Trim(), System.Globalization.NumberStyles.AllowLeadingSign, _
                          System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Deletes the VVINFO rows for one VV ID. When strName is empty the CO_NAME condition is
    ''' dropped and all rows with that ID go. Returns what ExecuteCoSql returns, or -1 when the ID
    ''' does not parse or the statement fails.
    ''' </summary>
    Public Function DelVVInfoByVVIdAndCoName(ByVal strVVId As String, ByVal strName As String) As Integer
        Dim strSql As String

        Try
            If strName <> "" Then
                strSql = "delete from  VVINFO where " & _
                         "  CO_NAME='" & Replace(strName, "'", "''") & "' and VV_ID=" & VVIdToSql(strVVId)
            Else
                strSql = "delete from  VVINFO where " & _
                         "VV_ID=" & VVIdToSql(strVVId)
            End If
            DelVVInfoByVVIdAndCoName = ExecuteCoSql(strSql)
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            DelVVInfoByVVIdAndCoName = -1
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Reports whether any VVINFO row has this company name. "select 1" is enough because only
    ''' whether IsNotRowNull sees a row matters. A query error counts as not found.
    ''' </summary>
    Public Function IsExistVVInfoByCoName(ByVal strCoName As String) As Boolean
        Dim dsVVInfoMe As New dsVVInfo
        Dim strSql As String = "select 1 from VVINFO" & _
                                " where CO_NAME='" & Replace(strCoName, "'", "''") & "'"
        Try
            dsVVInfoMe.Clear()
            dsVVInfoMe.Merge(GetDataSet(strSql, dsVVInfoMe.Tables(0).TableName))
            If IsNotRowNull(dsVVInfoMe) Then
                IsExistVVInfoByCoName = True
                Exit Function
            Else
                IsExistVVInfoByCoName = False
                Exit Function
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            IsExistVVInfoByCoName = False
            Exit Function
        Finally
            dsVVInfoMe = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same existence test keyed on VV_ID. An ID that VVIdToSql rejects is caught and reported as
    ''' not existing.
    ''' </summary>
    Public Function IsExistVVInfoByVVId(ByVal strVVId As String) As Boolean
        Dim dsVVInfoMe As New dsVVInfo
        Dim strSql As String
        Try
            strSql = "select 1 from VVINFO" & _
                     " where VV_ID=" & VVIdToSql(strVVId)
            dsVVInfoMe.Clear()
            dsVVInfoMe.Merge(GetDataSet(strSql, dsVVInfoMe.Tables(0).TableName))
            If IsNotRowNull(dsVVInfoMe) Then
                IsExistVVInfoByVVId = True
                Exit Function
            Else
                IsExistVVInfoByVVId = False
                Exit Function
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            IsExistVVInfoByVVId = False
            Exit Function
        Finally
            dsVVInfoMe = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same existence test keyed on VV_Name, with quotes doubled as in the company-name check.
    ''' </summary>
    Public Function IsExistVVInfoByVVName(ByVal strVVName As String) As Boolean
        Dim dsVVInfoMe As New dsVVInfo
        Dim strSql As String = "select 1 from VVINFO" & _
                                " where VV_Name='" & Replace(strVVName, "'", "''") & "'"
        Try
            dsVVInfoMe.Clear()
            dsVVInfoMe.Merge(GetDataSet(strSql, dsVVInfoMe.Tables(0).TableName))
            If IsNotRowNull(dsVVInfoMe) Then
                IsExistVVInfoByVVName = True
                Exit Function
            Else
                IsExistVVInfoByVVName = False
                Exit Function
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            IsExistVVInfoByVVName = False
            Exit Function
        Finally
            dsVVInfoMe = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Proposes the next VV ID inside the company's block of 10,000 IDs. With gVvCoId = 3 the block
    ''' is 30000..39999. A current max of 30007 yields "30008", and an empty block (no row, or a
    ''' NULL max) yields "30001". On error the block base "30000" is returned.
    ''' </summary>
    Public Function GetVVInfoNewVVID() As String
        Dim dsVVInfoMe As New DataSet
        Dim strReturn As String
        Dim strSql As String = "select max(VV_ID) from VVINFO" & _
                              " where (VV_ID>=10000 * " & gVvCoId & _
                              ") and (VV_ID<=(9999+10000 * " & gVvCoId & "))"
        Try
            dsVVInfoMe = GetDataSet(strSql, "VVINFO")
            If IsNotRowNull(dsVVInfoMe) Then
                If IsDBNull(dsVVInfoMe.Tables(0).Rows(0)(0)) Then
                    strReturn = CStr((gVvCoId * 10000) + 1)
                Else
                    ' The max arrives as an Object, and adding 1 is done late-bound before the
                    ' result is stored as a string.
                    strReturn = dsVVInfoMe.Tables(0).Rows(0)(0) + 1
                End If
            Else
                strReturn = CStr((gVvCoId * 10000) + 1)
            End If
            GetVVInfoNewVVID = strReturn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            GetVVInfoNewVVID = CStr(gVvCoId * 10000)
            Exit Function
        Finally
            dsVVInfoMe = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills the caller's dataset with all VVINFO rows for the company name and returns that same
    ''' instance. An empty name runs "where 1=0", which brings back the table's columns but no rows.
    ''' </summary>
    Public Function GetVVInfoByCoName(ByVal dsVVinfoIn As dsVVInfo, ByVal strCoName As String) As dsVVInfo
        Dim strSql As String
        If strCoName <> "" Then
            strSql = "select * from VVINFO" & _
                     " where  CO_NAME='" & Replace(strCoName, "'", "''") & "'"
        Else
            strSql = "select * from VVINFO" & _
                     " where 1=0"
        End If

        ' Clearing happens before the Try, so the caller's dataset is emptied even when the query
        ' then fails.
        dsVVinfoIn.Clear()
        Try
            dsVVinfoIn.Merge(GetDataSet(strSql, dsVVinfoIn.Tables(0).TableName))
            GetVVInfoByCoName = dsVVinfoIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            GetVVInfoByCoName = dsVVinfoIn
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Overwrites the row's CO_ID with the current company before inserting, so the caller's own
    ''' CO_ID value is replaced. Returns InsertData's result.
    ''' </summary>
    Public Function InsertVVRight(ByVal rowRightIn As dsVVRight.VVRIGHTRow) As Integer
        rowRightIn.CO_ID = gVvCoId
        InsertVVRight = InsertData(rowRightIn)
    End Function

    ''' <summary>
    ''' Loads VVRIGHT rows into the caller's dataset and returns it. strWhere is appended after "1=1
    ''' ", so it must start with a connector, as in "and VV_ID=123" from GetVVRightByVVId.
    ''' </summary>
    Public Function GetVVRight(ByVal dsVVRightIn As dsVVRight, ByVal strWhere As String) As dsVVRight
        Dim strSql As String
        If strWhere <> "" Then
            strSql = "select * from VVRIGHT" & _
                     " where  1=1 " & strWhere
        Else
            strSql = "select * from VVRIGHT" & _
                     " where  1=1 "
        End If
        ' Only in the DbType.AnsiString case is the result limited to the current company's CO_ID.
        If dtMe = DbType.AnsiString Then
            strSql = strSql & _
                     " and CO_ID=" & gVvCoId
        End If
        dsVVRightIn.Clear()
        Try
            dsVVRightIn.Merge(GetDataSet(strSql, dsVVRightIn.Tables(0).TableName))
            GetVVRight = dsVVRightIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            GetVVRight = dsVVRightIn
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' An empty ID deletes nothing and returns 0 without touching the database. Otherwise it
    ''' returns ExecuteCoSql's result, or -1 when the ID does not parse or the delete fails.
    ''' </summary>
    Public Function DelVVRightByVVId(ByVal strVVId As String) As Integer
        Dim strSql As String

        If strVVId = "" Then
            DelVVRightByVVId = 0
            Exit Function
        End If

        Try
            strSql = "delete from  VVRIGHT where " & _
                    " VV_ID=" & VVIdToSql(strVVId)
            DelVVRightByVVId = ExecuteCoSql(strSql)
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            DelVVRightByVVId = -1
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' True when at least one VVRIGHT row carries this VV ID. The row count is read directly rather
    ''' than through IsNotRowNull.
    ''' </summary>
    Public Function IsExistVVRightByVVId(ByVal strVVId As String) As Boolean
        Dim dsVVRightMe As New dsVVRight
        Dim strSql As String
        Try
            strSql = "select * from VVRIGHT" & _
                     " where VV_ID=" & VVIdToSql(strVVId)
            dsVVRightMe.Merge(GetDataSet(strSql, dsVVRightMe.Tables(0).TableName))
            If Not IsNothing(dsVVRightMe) Then
                If dsVVRightMe.Tables(0).Rows.Count > 0 Then
                    IsExistVVRightByVVId = True
                    Exit Function
                Else
                    IsExistVVRightByVVId = False
                    Exit Function
                End If
            Else
                IsExistVVRightByVVId = False
                Exit Function
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            IsExistVVRightByVVId = False
            Exit Function
        Finally
            dsVVRightMe = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reports whether any rights row has RIGHT0 set. The DbType.Byte branch compares it with the
    ''' literal true and the other two branches compare it with 1. Only the AnsiString branch also
    ''' limits the search to the current company's CO_ID.
    ''' </summary>
    Public Function IsExistVVAdmin() As Boolean
        Dim strSql As String = ""
        Dim dsVVRightMe As New dsVVRight
        Try
            If dtMe = DbType.Byte Then
                strSql = "select * from VVRIGHT" & _
                        " where RIGHT0=true"
            ElseIf dtMe = DbType.Binary Then
                strSql = "select * from VVRIGHT" & _
                        " where RIGHT0=1"
            ElseIf dtMe = DbType.AnsiString Then
                strSql = "select * from VVRIGHT" & _
                        " where RIGHT0=1 and CO_ID=" & gVvCoId
            End If

            dsVVRightMe.Merge(GetDataSet(strSql, dsVVRightMe.Tables(0).TableName))
            If Not IsNothing(dsVVRightMe) Then
                If dsVVRightMe.Tables(0).Rows.Count > 0 Then
                    IsExistVVAdmin = True
                    Exit Function
                Else
                    IsExistVVAdmin = False
                    Exit Function
                End If
            Else
                IsExistVVAdmin = False
                Exit Function
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            IsExistVVAdmin = False
            Exit Function
        Finally
            dsVVRightMe = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds the VV_ID condition to GetVVRight. A bad ID returns Nothing instead of a dataset, and
    ''' CheckVVRightByVVId treats that as no right.
    ''' </summary>
    Public Function GetVVRightByVVId(ByVal dsVVRightIn As dsVVRight, ByVal strVVId As String) As dsVVRight
        Try
            GetVVRightByVVId = GetVVRight(dsVVRightIn, "and VV_ID=" & VVIdToSql(strVVId))
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            GetVVRightByVVId = Nothing
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Looks up the rights row for the VV ID and tests one flag chosen by iRight: 0 selects RIGHT0,
    ''' 1 selects RIGHT1 and 2 selects RIGHT2. Any other index, a missing row or a lookup failure
    ''' gives False. When several rows share the ID only the first is consulted.
    ''' </summary>
    Public Function CheckVVRightByVVId(ByVal strVVId As String, ByVal iRight As Integer) As Boolean
        Try
            Dim dsVVRightMe As New dsVVRight
            dsVVRightMe = GetVVRightByVVId(dsVVRightMe, strVVId)
            If Not IsNothing(dsVVRightMe) Then
                If dsVVRightMe.VVRIGHT.Count > 0 Then
                    Select Case iRight
                        Case 0
                            ' The flag passes when it equals True or is greater than zero. Reading
                            ' a typed column that holds DBNull throws, and the Catch then returns
                            ' False.
                            If dsVVRightMe.VVRIGHT.Item(0).RIGHT0 = True Or dsVVRightMe.VVRIGHT.Item(0).RIGHT0 > 0 Then
                                CheckVVRightByVVId = True
                            Else
                                CheckVVRightByVVId = False
                            End If
                        Case 1
                            If dsVVRightMe.VVRIGHT.Item(0).RIGHT1 = True Or dsVVRightMe.VVRIGHT.Item(0).RIGHT1 > 0 Then
                                CheckVVRightByVVId = True
                            Else
                                CheckVVRightByVVId = False
                            End If
                        Case 2
                            If dsVVRightMe.VVRIGHT.Item(0).RIGHT2 = True Or dsVVRightMe.VVRIGHT.Item(0).RIGHT2 > 0 Then
                                CheckVVRightByVVId = True
                            Else
                                CheckVVRightByVVId = False
                            End If
                        Case Else
                            CheckVVRightByVVId = False
                    End Select
                Else
                    CheckVVRightByVVId = False
                End If
            Else
                CheckVVRightByVVId = False
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            CheckVVRightByVVId = False
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' The admin right is flag index 0.
    ''' </summary>
    Public Function CheckVVAdminRightByVVId(ByVal strVVId As String) As Boolean
        CheckVVAdminRightByVVId = CheckVVRightByVVId(strVVId, 0)
    End Function

    ''' <summary>
    ''' Flag index 1.
    ''' </summary>
    Public Function CheckVVPosRightByVVId(ByVal strVVId As String) As Boolean 'Added 2015-12-25
        CheckVVPosRightByVVId = CheckVVRightByVVId(strVVId, 1)
    End Function

    Public Function GetSmsSendInfo() As String
        Return ""
    End Function

    ''' <summary>
    ''' Copies every row of the "VW_SPXX" table into the local product table and returns the sum of
    ''' InsertLocalSpxxByRow results. The row converter rethrows, so the first row that fails ends
    ''' the loop, and the total so far is still returned. A dataset without a "VW_SPXX" table fails
    ''' on the For Each, and 0 is returned.
    ''' </summary>
    Public Function GetRemoteVwSpxxToLocal(ByVal dsRemoteSpxx As DataSet) As Integer
        Dim dsSpxxLocalMe As New dsSpxx
        Dim rowLocalSpxx As dsSpxx.商品信息Row
        Dim iReturn As Integer
        Try
            Dim rowRemoteSpxx As DataRow
            rowLocalSpxx = dsSpxxLocalMe.商品信息.NewRow
            For Each rowRemoteSpxx In dsRemoteSpxx.Tables("VW_SPXX").Rows
                rowLocalSpxx = GetRemoteVwSpxxRowToLocal(rowRemoteSpxx, dsSpxxLocalMe)
                iReturn = iReturn + InsertLocalSpxxByRow(rowLocalSpxx)
            Next
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
        GetRemoteVwSpxxToLocal = iReturn
    End Function

    ''' <summary>
    ''' The row is an Object, so the Is…Null and member accesses are late-bound. A plain DataRow
    ''' lacking those members throws at the first one. Any exception is traced and passed on to the
    ''' caller.
    ''' </summary>
    Public Function GetRemoteVwSpxxRowToLocal(ByVal rowRemoteSpxxRow As Object, _
                                             ByVal dsSpxxLocal As dsSpxx) As dsSpxx.商品信息Row
        ' The row comes from NewRow, so it is built from the local table's schema but is not added
        ' to that table. Insertion is left to the caller.
        GetRemoteVwSpxxRowToLocal = dsSpxxLocal.商品信息.NewRow
        Dim strPyAbbr As String
        Try
            GetRemoteVwSpxxRowToLocal.操作ID = rowRemoteSpxxRow.操作ID
            GetRemoteVwSpxxRowToLocal.商品名称 = rowRemoteSpxxRow.Item("商品名称")
            GetRemoteVwSpxxRowToLocal.商品条码 = rowRemoteSpxxRow.Item("商品条码")
            ' Optional text columns that are NULL remotely become empty strings locally instead of
            ' staying DBNull.
            If Not rowRemoteSpxxRow.Is所属类别Null Then
                GetRemoteVwSpxxRowToLocal.所属类别 = rowRemoteSpxxRow.Item("所属类别")
            Else
                GetRemoteVwSpxxRowToLocal.所属类别 = ""
            End If
            '商品简码
            If Not rowRemoteSpxxRow.Is商品简码Null Then
                GetRemoteVwSpxxRowToLocal.商品简码 = rowRemoteSpxxRow.Item("商品简码")
            Else
                ' A missing short code is derived from the product name through clsTChn.GetPyAbbr
                ' and cut to 20 characters. A 25-character result keeps its first 20.
                strPyAbbr = clsTChn.GetPyAbbr(GetRemoteVwSpxxRowToLocal.商品名称)
                If strPyAbbr.Length > 20 Then
                    strPyAbbr = strPyAbbr.Substring(0, 20)
                End If
                GetRemoteVwSpxxRowToLocal.商品简码 = strPyAbbr
            End If
            If Not rowRemoteSpxxRow.Is生产厂商Null Then
                GetRemoteVwSpxxRowToLocal.生产厂商 = rowRemoteSpxxRow.Item("生产厂商")
            Else
                GetRemoteVwSpxxRowToLocal.生产厂商 = ""
            End If
            If Not rowRemoteSpxxRow.Is规格型号Null Then
                GetRemoteVwSpxxRowToLocal.规格型号 = rowRemoteSpxxRow.Item("规格型号")
            Else
                GetRemoteVwSpxxRowToLocal.规格型号 = ""
            End If
            If Not rowRemoteSpxxRow.Is商品单位Null Then
                GetRemoteVwSpxxRowToLocal.商品单位 = rowRemoteSpxxRow.Item("商品单位")
            Else
                GetRemoteVwSpxxRowToLocal.商品单位 = ""
            End If

            ' ToString lets a DBNull operator value pass without an invalid-cast error.
            GetRemoteVwSpxxRowToLocal.操作员 = rowRemoteSpxxRow.Item("操作员").ToString
            ' Status fields are fixed for an imported product: in use, no special price, no
            ' special-price period, no per-item discount and deletion flag 0.
            GetRemoteVwSpxxRowToLocal.是否使用 = True
            GetRemoteVwSpxxRowToLocal.是否特价 = False
            GetRemoteVwSpxxRowToLocal.特价期限 = False
            GetRemoteVwSpxxRowToLocal.单项打折 = False
            GetRemoteVwSpxxRowToLocal.删除标志 = 0
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Throw
        End Try
    End Function

#Region "Added 2015-12-25 流水销售上传"
    ''' <summary>
    ''' Fetches the barcodes of products whose 操作时间 falls within the last day, since getdate()-1
    ''' subtracts one day. The SQL goes through GetSql2AnyDb before it runs on the company
    ''' connection. On failure the empty DataSet created at the start is returned.
    ''' </summary>
    Public Function GetLocalSpxxSptm(ByVal strVVId As String) As DataSet

        Dim ds As New DataSet
        Try

            Dim sql As String = "select 商品条码 from 商品信息 where 操作时间>getdate()-1 "
            sql = GetSql2AnyDb(sql)
            ds = GetCoDataSet(sql, "商品信息")
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
        Return ds

    End Function

    ''' <summary>
    ''' Resolves each barcode in the first column of dsSptm to its product row and collects the
    ''' results in one new dataset. Only the first match per barcode is imported. A lookup that
    ''' throws is traced and that barcode is skipped, so the result may hold fewer rows than the
    ''' input.
    ''' </summary>
    Public Function GetLocalSpxxFromDsSptm(ByVal dsSptm As DataSet) As dsSpxx
        Dim dsSpxxMe As New dsSpxx
        Dim dsSpxxRs As New dsSpxx
        Dim rowSptm As DataRow
        Dim strSptm As String
        For Each rowSptm In dsSptm.Tables(0).Rows
            strSptm = rowSptm.Item(0)
            'Get Spxx By Sptm
            Try
                ' dsSpxxRs is reused for every barcode, and ImportRow copies the row out, so the
                ' collected rows do not depend on later lookups.
                dsSpxxRs = GetSpxxFindByBarCode(dsSpxxRs, strSptm)
                If IsNotRowNull(dsSpxxRs) Then
                    dsSpxxMe.商品信息.ImportRow(dsSpxxRs.商品信息.Rows(0))
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        Next
        GetLocalSpxxFromDsSptm = dsSpxxMe
    End Function

    Private Function TruncateSpkcTjxx() As Integer
        Dim strSql As String = "truncate table 库存统计"
        Return ExecuteSql(strSql)
    End Function

    ''' <summary>
    ''' Rebuilds the statistics from 库存信息, grouped by store, reason, CO_ID, VV_ID and the first nine
    ''' characters of 操作ID. 日期 is characters 4 to 9 of 操作ID, so "XYZ123456…" gives "123456". 金额 sums
    ''' 预设售价 × 变动数量 per group. Returns ExecuteSql's result, or -1 on error.
    ''' </summary>
    Private Function InsertSpkcTjxx() As Integer
        Try
            Dim strSql As String = "INSERT INTO 库存统计 (门市编号,日期,变动原因,数量,金额,CO_ID,VV_ID) "
            strSql += "SELECT 门市编号, RIGHT(LEFT(操作ID, 9), 6) AS 日期, 变动原因, SUM(变动数量) AS 数量,  "
            strSql += "SUM(预设售价 * 变动数量) AS 金额,CO_ID,VV_ID "
            strSql += "FROM 库存信息 "
            strSql += "GROUP BY 门市编号, LEFT(操作ID, 9), 变动原因,CO_ID,VV_ID "

            Return ExecuteSql(strSql)
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Truncating first means the aggregate is not added on top of the previous run's rows. The
    ''' truncate result is ignored, and the insert result is returned.
    ''' </summary>
    Public Function GetSpkcTjxx() As Integer
        TruncateSpkcTjxx()
        GetSpkcTjxx = InsertSpkcTjxx()
    End Function

    ''' <summary>
    ''' Removes every uploaded row for this store code first, so an upload replaces the store's data
    ''' rather than appending to it. Errors are passed on to the caller.
    ''' </summary>
    Private Function DelRemoteSpkcTjxx(ByVal strVVID As String) As Integer
        ' The store code is quoted as text in the WHERE clause, with its quotes doubled.
        Dim strSql As String = "delete from 库存统计 where 门市编号='" & Replace(strVVID, "'", "''") & "'"
        Try
            ' A negative result from InsertDbSql becomes an exception whose message is the failing
            ' SQL.
            If InsertDbSql(strSql) < 0 Then Throw New Exception(strSql)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Reads the 库存统计 rows and writes them through InsertDbSql under the store code gVvCoId. It
    ''' first deletes that store's earlier upload, so rows are replaced rather than added. Returns
    ''' the summed InsertDbSql results, 0 when there are no rows or dtMe matches no branch, and -1
    ''' when any step, including that delete, throws.
    ''' </summary>
    Public Function TrnTodaySpxsUp() As Integer
        Dim dsSpxx As New DataSet
        TrnTodaySpxsUp = 0
        Dim rowSpxx As DataRow
        Dim strSql As String
        Dim strInsert As String
        Try
            ' The three branches differ only in the source connection: GetDataSet for Byte,
            ' DataLocalSql for Binary and DataRemoteSql for AnsiString.
            If dtMe = DbType.Byte Then
                strSql = " SELECT  * from 库存统计 "
                dsSpxx = GetDataSet(strSql, "库存统计")

                If IsNotRowNull(dsSpxx) Then
                    DelRemoteSpkcTjxx(gVvCoId)
                    For Each rowSpxx In dsSpxx.Tables(0).Rows
                        strInsert = "insert into 库存统计 (门市编号,日期,变动原因,数量,金额) values ("
                        ' 日期 is written as a quoted string, while 变动原因, 数量 and 金额 are inserted as
                        ' unquoted values. CO_ID and VV_ID are not carried over.
                        strInsert += "'" & gVvCoId & "','" & rowSpxx("日期") & "'," & rowSpxx("变动原因") & "," & rowSpxx("数量") & "," & rowSpxx("金额") & ")"
                        TrnTodaySpxsUp = TrnTodaySpxsUp + InsertDbSql(strInsert)
                    Next
                End If
            ElseIf dtMe = DbType.Binary Then
                strSql = " SELECT  * from 库存统计 "
                dsSpxx = DataLocalSql.GetDataSet(strSql, "库存统计")

                If IsNotRowNull(dsSpxx) Then
                    DelRemoteSpkcTjxx(gVvCoId)
                    For Each rowSpxx In dsSpxx.Tables(0).Rows
                        strInsert = "insert into 库存统计 (门市编号,日期,变动原因,数量,金额) values ("
                        strInsert += "'" & gVvCoId & "','" & rowSpxx("日期") & "'," & rowSpxx("变动原因") & "," & rowSpxx("数量") & "," & rowSpxx("金额") & ")"
                        TrnTodaySpxsUp = TrnTodaySpxsUp + InsertDbSql(strInsert)
                    Next
                End If
            ElseIf dtMe = DbType.AnsiString Then
                strSql = " SELECT  * from 库存统计 "
                dsSpxx = DataRemoteSql.GetDataSet(strSql, "库存统计")

                If IsNotRowNull(dsSpxx) Then
                    DelRemoteSpkcTjxx(gVvCoId)
                    For Each rowSpxx In dsSpxx.Tables(0).Rows
                        strInsert = "insert into 库存统计 (门市编号,日期,变动原因,数量,金额) values ("
                        strInsert += "'" & gVvCoId & "','" & rowSpxx("日期") & "'," & rowSpxx("变动原因") & "," & rowSpxx("数量") & "," & rowSpxx("金额") & ")"
                        TrnTodaySpxsUp = TrnTodaySpxsUp + InsertDbSql(strInsert)
                    Next
                End If
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            TrnTodaySpxsUp = -1
            Exit Function
        End Try

    End Function

    Public Function TrnKcxxUp(ByVal strVVID As String) As Integer
        TrnKcxxUp = 0
    End Function

    Public Function TrnPdxxUp(ByVal strVVID As String) As Integer
        TrnPdxxUp = 0
    End Function

    Public Function GetRemoteSpxs(ByVal strVVID As String, ByVal strWhere As String) As DataSet
        Return Nothing
    End Function

#End Region

    ''' <summary>
    ''' Builds the body of a WHERE clause against a table aliased b, without the WHERE keyword. A
    ''' search term matches either the exact barcode or a product name equal to sEncry.EncryptString
    ''' of the term. A category adds an exact 所属类别 match. When both inputs are blank the result is
    ''' empty.
    ''' </summary>
    Public Function getKcxxSearchSql(ByVal strSearch As String, ByVal strSplb As String) As String
        Dim strSearchWhere As String = ""
        If strSearch.Trim.Length > 0 Then
            strSearchWhere = strSearchWhere & " and ((b.商品条码 ='" & Replace(strSearch.Trim, "'", "''") & "')"
            strSearchWhere = strSearchWhere & " or (b.商品名称 = '" & sEncry.EncryptString(strSearch.Trim) & "'))"
        End If

        If strSplb.Trim.Length > 0 Then
            strSearchWhere = strSearchWhere & " and (b.所属类别 = '" & Replace(strSplb.Trim, "'", "''") & "')"
        End If

        If strSearchWhere.Trim.Length > 0 Then
            ' Substring(4) strips the leading " and" from the first condition. With a category of
            ' A alone, " and (b.所属类别 = 'A')" becomes " (b.所属类别 = 'A')", so the result can follow a
            ' WHERE keyword directly.
            strSearchWhere = strSearchWhere.Substring(4)
        End If

        getKcxxSearchSql = strSearchWhere
    End Function

End Class
