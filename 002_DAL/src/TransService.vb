' Posts accounting transactions to the database as one master row plus numbered debit and credit
' detail rows. Each public method opens its own SqlConnection from
' GlobalCls.objLicenseAndFearturs.ConnString and begins a named SqlTransaction. TransOpreations
' saves an edited master and its changed detail rows according to their item status.
' CreateTransData_Vouchers and CreateTransData_Payments build a new master from a sales,
' sales-return, purchase, receipt or payment record and then add detail lines. Detail rows take
' their intTransCode from the master, so the master is always written first.
Imports Common
Imports Common.Globals
Imports System.Data.SqlClient

Public Class TransService
    ''' <summary>
    ''' Only element 0 of lstTransMasterData is handled. Its pending changes decide whether the
    ''' master is added or updated, and its detail list supplies the rows written after it.
    ''' GlobalCls.lstLoginInfo needs at least one entry, because the transaction name reads element
    ''' 0.
    ''' </summary>
    Public Shared Sub TransOpreations(lstTransMasterData As SerializableList(Of TransMasterData))
        Dim Connection As New SqlClient.SqlConnection
        Try
            ' The name joins a prefix, the user code and the short time text, so user code 12
            ' gives "MyTrans12" followed by the current time.
            Dim strTransName As String = "MyTrans" & GlobalCls.lstLoginInfo(0).intUserCode.ToString & Date.Now.ToShortTimeString
            Connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
            Connection.Open()
            Dim oTrans As SqlTransaction
            oTrans = Connection.BeginTransaction(strTransName)

            Dim cmdy = New SqlCommand()
            cmdy.Transaction = oTrans
            cmdy.Connection = Connection
            Dim oLstTransMasterData As SerializableList(Of TransMasterData)

            ' Changes are captured before the detail list is reassigned below, so the status loop
            ' sees the statuses from the original list. A Nothing result here sends control to the
            ' Else branch, which adds every detail row.
            Dim oLstTransDetailData As SerializableList(Of TransDetailData) = lstTransMasterData(0).lstTransDetailData.lstGetChanges
            Dim oTransMasters As SerializableList(Of TransMasterData) = lstTransMasterData.lstGetChanges
            ' The detail list is replaced by the lstDefaultView result for the given expression,
            ' and the Else branch below iterates this replacement rather than the original.
            lstTransMasterData(0).lstTransDetailData = lstTransMasterData(0).lstTransDetailData.lstDefaultView("[dblCredit=() Asc]")


            ' strOpr tells Sql_TRAN_Master_Trans which operation to run. The code it returns is
            ' copied back into the master so that detail rows can reference it.
            If oTransMasters(0).enmItemStatus = BaseData.ItemStatusEnm.Added Then
                lstTransMasterData(0).strOpr = "Add"
                ' This call takes no connection or transaction argument, unlike the CommitRoll
                ' calls in the methods below.
                oLstTransMasterData = VoucherCls.Sql_TRAN_Master_Trans(lstTransMasterData(0))
                lstTransMasterData(0).intTransCode = oLstTransMasterData(0).intTransCode
            ElseIf oTransMasters(0).enmItemStatus = BaseData.ItemStatusEnm.Updated Then
                lstTransMasterData(0).strOpr = "Update"
                oLstTransMasterData = VoucherCls.Sql_TRAN_Master_Trans(lstTransMasterData(0))
                lstTransMasterData(0).intTransCode = oLstTransMasterData(0).intTransCode
            ElseIf oTransMasters(0).enmItemStatus = BaseData.ItemStatusEnm.Deleted Then

            End If

            ' Each changed detail row is stamped with the master's intTransCode and an operation
            ' that matches its status. Rows with any other status are passed over.
            If Not oLstTransDetailData Is Nothing Then
                For i As Integer = 0 To oLstTransDetailData.Count - 1
                    If oLstTransDetailData(i).enmItemStatus = BaseData.ItemStatusEnm.Added Then
                        oLstTransDetailData(i).intTransCode = lstTransMasterData(0).intTransCode
                        oLstTransDetailData(i).strOpr = "Add"
                        VoucherCls.Sql_TRAN_Detail_Trans(oLstTransDetailData(i))
                    ElseIf oLstTransDetailData(i).enmItemStatus = BaseData.ItemStatusEnm.Updated Then
                        oLstTransDetailData(i).intTransCode = lstTransMasterData(0).intTransCode
                        oLstTransDetailData(i).strOpr = "Update"
                        VoucherCls.Sql_TRAN_Detail_Trans(oLstTransDetailData(i))
                    ElseIf oLstTransDetailData(i).enmItemStatus = BaseData.ItemStatusEnm.Deleted Then
                        oLstTransDetailData(i).intTransCode = lstTransMasterData(0).intTransCode
                        oLstTransDetailData(i).strOpr = "Delete"
                        VoucherCls.Sql_TRAN_Detail_Trans(oLstTransDetailData(i))
                    End If
                Next
            Else
                ' With no change list, every row is sent as Add. For example, three rows give
                ' three Add calls, all carrying the master's code.
                For i As Integer = 0 To lstTransMasterData(0).lstTransDetailData.Count - 1
                    lstTransMasterData(0).lstTransDetailData(i).strOpr = "Add"
                    lstTransMasterData(0).lstTransDetailData(i).intTransCode = lstTransMasterData(0).intTransCode
                    VoucherCls.Sql_TRAN_Detail_Trans(lstTransMasterData(0).lstTransDetailData(i))
                Next
            End If
            ' Commit is reached only if every call above returned without throwing.
            oTrans.Commit()


        Catch ex As Exception

        Finally
            ' Close runs on both success and failure. Closing a SqlConnection that has an
            ' uncommitted transaction rolls that transaction back, so an exception before Commit
            ' discards the work done on this connection.
            Connection.Close()


        End Try
    End Sub


    ''' <summary>
    ''' Returns True only after the master and all detail lines are written and committed. Any False
    ''' from a CommitRoll call, or any exception, returns False without Commit. lstMasterVocuher(0)
    ''' supplies the voucher number, account and total, and lstDetailVocuher supplies one line per
    ''' element.
    ''' </summary>
    Public Shared Function CreateTransData_Vouchers(ByVal Transtyp As VoucherTypes, ByVal lstMasterVocuher As SerializableList(Of VoucherMasteData), ByVal lstDetailVocuher As SerializableList(Of VoucherDetailsData)) As Boolean
        Dim Connection As New SqlClient.SqlConnection
        Dim _Resault As Boolean = False
        Try
            Dim strTransName As String = "TsAccount" & GlobalCls.lstLoginInfo(0).intUserCode.ToString & Date.Now.ToShortTimeString
            Connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
            Connection.Open()
            Dim oTrans As SqlTransaction
            oTrans = Connection.BeginTransaction(strTransName)
            Dim cmdy = New SqlCommand
            cmdy.Transaction = oTrans
            cmdy.Connection = Connection
            Dim oTransMasters As New TransMasterData
            Dim oLstTransMasterData As New SerializableList(Of TransMasterData)
            Dim oLstTransDetailData As New SerializableList(Of TransDetailData)


            ' The new master starts as Add, is dated now, and is created and last updated by the
            ' logged-in user.
            oTransMasters.strOpr = "Add"
            oTransMasters.strVPCode = lstMasterVocuher(0).strVoucherNo
            oTransMasters.dtmTransDate = Date.Now
            oTransMasters.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
            oTransMasters.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
            oTransMasters.intFinYearCode = 0
            oTransMasters.strTransDesc = CreateTransDesc()
            ' The CommitRoll call runs inside oTrans and is followed by a check of _Resault as its
            ' success flag. The list it returns supplies the intTransCode used by every detail
            ' line.
            oLstTransMasterData = VoucherCls.Sql_TRAN_Master_Trans_CommitRoll(oTransMasters, Connection, cmdy, oTrans, _Resault)
            If _Resault Then
                ' Sales first posts the voucher account as a debit of dblAmountATD at serial 1. It
                ' then credits each detail account with its dblAmount at serials 2 onward, so
                ' three detail lines give serials 1, 2, 3 and 4.
                If Transtyp = VoucherTypes.Sales Then
                    Dim oTransDetail As New TransDetailData
                    oTransDetail.strOpr = "Add"
                    oTransDetail.dblCredit = 0
                    oTransDetail.dblDebit = lstMasterVocuher(0).dblAmountATD
                    oTransDetail.intAccountCode = lstMasterVocuher(0).intVoucherAccount
                    oTransDetail.intSerialCode = 1
                    oTransDetail.intTransCode = oLstTransMasterData(0).intTransCode
                    VoucherCls.Sql_TRAN_Detail_Trans_CommitRoll(oTransDetail, Connection, cmdy, oTrans, _Resault)
                    If _Resault = False Then
                        Return False
                    End If
                    For j As Integer = 0 To lstDetailVocuher.Count - 1
                        oTransDetail = New TransDetailData
                        oTransDetail.strOpr = "Add"
                        oTransDetail.dblCredit = lstDetailVocuher(j).dblAmount
                        oTransDetail.dblDebit = 0
                        oTransDetail.intAccountCode = lstDetailVocuher(j).intAccountCode
                        oTransDetail.intSerialCode = j + 2
                        oTransDetail.intTransCode = oLstTransMasterData(0).intTransCode
                        VoucherCls.Sql_TRAN_Detail_Trans_CommitRoll(oTransDetail, Connection, cmdy, oTrans, _Resault)
                        If _Resault = False Then
                            Return False
                        End If
                    Next
                ElseIf Transtyp = VoucherTypes.Sales_Return Then
                    ' Sales_Return writes the detail credits first, at serials 1 to n. It then
                    ' turns the object from the last loop pass into the voucher-account debit at
                    ' serial n, so three detail lines give serials 1, 2, 3 and 3. With an empty
                    ' list, the debit uses the object created here, whose strOpr is Add.
                    Dim oTransDetail As New TransDetailData
                    oTransDetail.strOpr = "Add"
                    For j As Integer = 0 To lstDetailVocuher.Count - 1
                        oTransDetail = New TransDetailData
                        oTransDetail.dblCredit = lstDetailVocuher(j).dblAmount
                        oTransDetail.dblDebit = 0
                        oTransDetail.intAccountCode = lstDetailVocuher(j).intAccountCode
                        oTransDetail.intSerialCode = j + 1
                        oTransDetail.intTransCode = oLstTransMasterData(0).intTransCode
                        VoucherCls.Sql_TRAN_Detail_Trans_CommitRoll(oTransDetail, Connection, cmdy, oTrans, _Resault)
                        If _Resault = False Then
                            Return False
                        End If
                    Next

                    oTransDetail.dblCredit = 0
                    oTransDetail.dblDebit = lstMasterVocuher(0).dblAmountATD
                    oTransDetail.intAccountCode = lstMasterVocuher(0).intVoucherAccount
                    oTransDetail.intSerialCode = lstDetailVocuher.Count
                    oTransDetail.intTransCode = oLstTransMasterData(0).intTransCode
                    VoucherCls.Sql_TRAN_Detail_Trans_CommitRoll(oTransDetail, Connection, cmdy, oTrans, _Resault)
                    If _Resault Then


                    Else
                        Return False
                    End If
                ElseIf Transtyp = VoucherTypes.Purchase Then
                    ' Purchase follows the same order, reused object and serial numbering as
                    ' Sales_Return.
                    Dim oTransDetail As New TransDetailData
                    oTransDetail.strOpr = "Add"
                    For j As Integer = 0 To lstDetailVocuher.Count - 1
                        oTransDetail = New TransDetailData
                        oTransDetail.dblCredit = lstDetailVocuher(j).dblAmount
                        oTransDetail.dblDebit = 0
                        oTransDetail.intAccountCode = lstDetailVocuher(j).intAccountCode
                        oTransDetail.intSerialCode = j + 1
                        oTransDetail.intTransCode = oLstTransMasterData(0).intTransCode
                        VoucherCls.Sql_TRAN_Detail_Trans_CommitRoll(oTransDetail, Connection, cmdy, oTrans, _Resault)
                        If _Resault = False Then
                            Return False
                        End If
                    Next

                    oTransDetail.dblCredit = 0
                    oTransDetail.dblDebit = lstMasterVocuher(0).dblAmountATD
                    oTransDetail.intAccountCode = lstMasterVocuher(0).intVoucherAccount
                    oTransDetail.intSerialCode = lstDetailVocuher.Count
                    oTransDetail.intTransCode = oLstTransMasterData(0).intTransCode
                    VoucherCls.Sql_TRAN_Detail_Trans_CommitRoll(oTransDetail, Connection, cmdy, oTrans, _Resault)
                    If _Resault = False Then
                        Return False
                    End If
                End If
            Else
                Return False
            End If


            ' Commit runs only after every branch step has reported success. A Transtyp that
            ' matches none of the three branches commits the master alone.
            oTrans.Commit()

            Return True


        Catch ex As Exception
            ' An exception closes the connection before returning False, which discards the
            ' uncommitted transaction.
            Connection.Close()
            Return False

        End Try
    End Function
    ''' <summary>
    ''' Builds one master from lstPaymentData(0) and posts detail lines for Receipt or Payment.
    ''' Returns True only after Commit, and False on any failed CommitRoll call or exception.
    ''' </summary>
    Public Shared Function CreateTransData_Payments(ByVal Transtyp As VoucherTypes, ByVal lstPaymentData As SerializableList(Of VoucherMasterPaymentData)) As Boolean
        Dim Connection As New SqlClient.SqlConnection
        Dim _Resault As Boolean = False
        Try
            Dim strTransName As String = "TsAccountPR" & GlobalCls.lstLoginInfo(0).intUserCode.ToString & Date.Now.ToShortTimeString
            Connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
            Connection.Open()
            Dim oTrans As SqlTransaction
            oTrans = Connection.BeginTransaction(strTransName)
            Dim cmdy = New SqlCommand
            cmdy.Transaction = oTrans
            cmdy.Connection = Connection
            Dim oTransMasters As New TransMasterData
            Dim oLstTransMasterData As New SerializableList(Of TransMasterData)
            Dim oLstTransDetailData As New SerializableList(Of TransDetailData)


            oTransMasters.strOpr = "Add"
            oTransMasters.strVPCode = lstPaymentData(0).strVoucherNo
            oTransMasters.dtmTransDate = Date.Now
            oTransMasters.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
            oTransMasters.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
            oTransMasters.intFinYearCode = 0
            oTransMasters.strTransDesc = CreateTransDesc()
            oLstTransMasterData = VoucherCls.Sql_TRAN_Master_Trans_CommitRoll(oTransMasters, Connection, cmdy, oTrans, _Resault)
            If _Resault = False Then
                Return False
            End If
            ' Receipt debits element 0's intAcc_Code at serial 1, then adds one credit per list
            ' element at serials 2 onward. Every credit reads its amount and account from element
            ' 0, so two elements give serials 1, 2 and 3, all carrying the first record's values.
            If Transtyp = VoucherTypes.Receipt Then
                Dim oTransDetail As New TransDetailData
                oTransDetail.strOpr = "Add"
                oTransDetail.dblCredit = 0
                oTransDetail.dblDebit = lstPaymentData(0).dblAmount
                oTransDetail.intAccountCode = lstPaymentData(0).intAcc_Code
                oTransDetail.intSerialCode = 1
                oTransDetail.intTransCode = oLstTransMasterData(0).intTransCode
                VoucherCls.Sql_TRAN_Detail_Trans_CommitRoll(oTransDetail, Connection, cmdy, oTrans, _Resault)
                If _Resault = False Then
                    Return False
                End If
                For j As Integer = 0 To lstPaymentData.Count - 1
                    oTransDetail = New TransDetailData
                    oTransDetail.strOpr = "Add"
                    oTransDetail.dblCredit = lstPaymentData(0).dblAmount
                    oTransDetail.dblDebit = 0
                    oTransDetail.intAccountCode = lstPaymentData(0).intAcc_Code
                    oTransDetail.intSerialCode = j + 2
                    oTransDetail.intTransCode = oLstTransMasterData(0).intTransCode
                    VoucherCls.Sql_TRAN_Detail_Trans_CommitRoll(oTransDetail, Connection, cmdy, oTrans, _Resault)
                    If _Resault = False Then
                        Return False
                    End If
                Next
            ElseIf Transtyp = VoucherTypes.Payment Then
                Dim oTransDetail As New TransDetailData
                oTransDetail.strOpr = "Add"
                ' Payment writes one credit per element at serials 1 to n, each taken from element
                ' 0. It then reuses the last loop object as a debit of element 0's amount at
                ' serial n.
                For j As Integer = 0 To lstPaymentData.Count - 1
                    oTransDetail = New TransDetailData
                    oTransDetail.dblCredit = lstPaymentData(0).dblAmount
                    oTransDetail.dblDebit = 0
                    oTransDetail.intAccountCode = lstPaymentData(0).intAcc_Code
                    oTransDetail.intSerialCode = j + 1
                    oTransDetail.intTransCode = oLstTransMasterData(0).intTransCode
                    VoucherCls.Sql_TRAN_Detail_Trans_CommitRoll(oTransDetail, Connection, cmdy, oTrans, _Resault)
                    If _Resault = False Then
                        Return False
                    End If
                Next
                oTransDetail.dblCredit = 0
                oTransDetail.dblDebit = lstPaymentData(0).dblAmount
                oTransDetail.intAccountCode = lstPaymentData(0).intAcc_Code
                oTransDetail.intSerialCode = lstPaymentData.Count
                oTransDetail.intTransCode = oLstTransMasterData(0).intTransCode
                VoucherCls.Sql_TRAN_Detail_Trans_CommitRoll(oTransDetail, Connection, cmdy, oTrans, _Resault)
                If _Resault = False Then
                    Return False
                End If
            End If
            ' Any other Transtyp commits the master with no detail lines.
            oTrans.Commit()

            Return True


        Catch ex As Exception
            ' Exceptions return False without Commit.
            Return False

        End Try
    End Function
    ''' <summary>
    ''' Supplies strTransDesc for the masters built by both CreateTransData methods.
    ''' </summary>
    Private Shared Function CreateTransDesc() As String
        Return ""
    End Function
    ''' <summary>
    ''' Returns the given master unchanged.
    ''' </summary>
    Private Shared Function CreateSaleTrans(ByVal xObjectData As TransMasterData) As TransMasterData
        Return xObjectData
    End Function
    ''' <summary>
    ''' Declared without Shared, so calling it needs a TransService instance, unlike the other
    ''' members.
    ''' </summary>
    Function ValidateFiscalYear_Month() As String

        Return ""
    End Function
End Class
