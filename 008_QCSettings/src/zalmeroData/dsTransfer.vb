Namespace zalmeroData
Partial Class dsTransfer
    Partial Class DataTableTransferDataTable

    End Class

End Class
End Namespace
