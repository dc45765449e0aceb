' Shows a favourite toggle for one related record and saves the logged-in user's choice through
' Favcls.Sql_Fav_Trans as a FavData request whose strOpr is "Add", "Delete" or "CheckIfFav". The
' _Ignore flag keeps programmatic changes to tglFav from being saved as if the user made them. Set
' intVOC_Type and the related code and category, then call Fav_Check_IS_Fav to load the current
' state. After that, user clicks go through tglFav_ToggleStateChanged to the parameterless
' Fav_Opr.
Imports Common
Imports DAL
Imports Syncfusion.Windows.Forms.Tools

Public Class UC_Fav
    Dim objfav As FavData
    Dim lstfav As SerializableList(Of FavData)
    Public Property intUserCode As Long?

    Public Property intVOC_Type As Long?
    ''' <summary>
    ''' Starts True, so toggle changes are not saved until a load or an explicit Fav_Opr(opr)
    ''' finishes and clears it. An exception or an early return for a missing related code leaves it
    ''' True.
    ''' </summary>
    Dim _Ignore As Boolean = True

    Public Sub InitiateFavourite()
        ' A value of 0 enables the control and hides btnUP_Money. Any other value disables the
        ' control and shows the button.
        If GlobalCls.objLicenseAndFearturs.FDashBoard = 0 Then
            Me.Enabled = True
            Me.btnUP_Money.Visible = False
        Else
            Me.Enabled = False
            Me.btnUP_Money.Visible = True
        End If


    End Sub

    Public Async Sub Fav_Opr()
        If _Ignore Then Return
        objfav = New FavData()
        ' The toggle has already changed when this runs, so Active means the user just marked the
        ' record and "Add" is sent.
        If tglFav.ToggleState = ToggleButtonState.Active Then
            objfav.strOpr = "Add"
        Else
            objfav.strOpr = "Delete"
        End If
        If intRelatedCode Is Nothing Then Return
        objfav.intVoucherType = intVOC_Type
        objfav.intUserCode = GlobalCls.lstLoginInfo(0).intUserCode
        objfav.intRelatedCode = intRelatedCode
        objfav.intRelatedCategory = intRelatedCategory
        Await Favcls.Sql_Fav_Trans(objfav)

    End Sub


    Public Async Sub Fav_Opr(ByVal opr As String)
        Try
            _Ignore = True
            objfav = New FavData()
            objfav.strOpr = opr

            If intRelatedCode Is Nothing Then
                Return
            End If
            objfav.intVoucherType = intVOC_Type
            objfav.intUserCode = GlobalCls.lstLoginInfo(0).intUserCode
            objfav.intRelatedCode = intRelatedCode
            objfav.intRelatedCategory = intRelatedCategory
            Await Favcls.Sql_Fav_Trans(objfav)
            ' The toggle is set while _Ignore is still True, so this change does not trigger a
            ' second save.
            If opr = "Add" Then
                tglFav.ToggleState = ToggleButtonState.Active
            Else
                tglFav.ToggleState = ToggleButtonState.Inactive
            End If
            _Ignore = False
        Catch ex As Exception

        End Try
    End Sub


    Public Async Sub Fav_Check_IS_Fav()
        Try
            _Ignore = True
            If intRelatedCode Is Nothing Then
                Return
            End If

            lstfav = New SerializableList(Of FavData)
            objfav = New FavData
            objfav.strOpr = "CheckIfFav"
            objfav.intUserCode = GlobalCls.lstLoginInfo(0).intUserCode
            objfav.intRelatedCode = intRelatedCode
            objfav.intRelatedCategory = intRelatedCategory
            objfav.intVoucherType = intVOC_Type


            lstfav = Await Favcls.Sql_Fav_Trans(objfav)
            If lstfav IsNot Nothing Then
                If lstfav.Count > 0 Then
                    ' An Is_Fav above 0 means the record is a favourite. An empty list leaves the
                    ' toggle as it was, but Nothing resets it to Inactive.
                    If lstfav(0).Is_Fav > 0 Then
                        tglFav.ToggleState = ToggleButtonState.Active
                    Else
                        tglFav.ToggleState = ToggleButtonState.Inactive
                    End If
                End If
            Else
                tglFav.ToggleState = ToggleButtonState.Inactive
            End If
            _Ignore = False
        Catch ex As Exception

        End Try

    End Sub

    Private Async Sub tglFav_ToggleStateChanged(sender As Object, e As Syncfusion.Windows.Forms.Tools.ToggleStateChangedEventArgs) Handles tglFav.ToggleStateChanged
        Try
            If intRelatedCode Is Nothing Then Return
            If _Ignore Then Return
            Fav_Opr()
        Catch
        End Try

    End Sub

End Class
