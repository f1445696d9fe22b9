Partial Class DataSet3
    Partial Class VIN_INBOUND_PACKINGSLIP_VO1DataTable

    End Class

End Class
