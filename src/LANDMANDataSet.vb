Partial Class LANDMANDataSet
    Partial Class tdictionaryDataTable

    End Class

End Class
