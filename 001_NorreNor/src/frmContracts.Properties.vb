' frmContracts' contract and operation, set by its openers, and its save on Enter.
Partial Public Class frmContracts

    ''' <summary>The contract the opener asks the screen to show.</summary>
    Public Property intContractCode As Long?
        Get
            Return _intContractCode
        End Get
        Set(ByVal value As Long?)
            _intContractCode = value
        End Set
    End Property

    Public Property objEnumSelectedOperation As Common.Globals.LookUpOperationEnm
        Get
            Return _objEnumSelectedOperation
        End Get
        Set(ByVal value As Common.Globals.LookUpOperationEnm)
            _objEnumSelectedOperation = value
        End Set
    End Property

    ''' <summary>Enter saves: it presses the screen's save button.</summary>
    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        btnSave.PerformClick()
    End Sub

End Class
