Partial Class 誰でも家計簿DataSet
    Partial Class 銀行リストDataTable

    End Class

    Partial Class 支出データDataTable

    End Class

    Partial Class 収入データDataTable

    End Class

    Partial Class 仕訳DataTable

    End Class

    Partial Class 固定費DataTable

    End Class

    Partial Class 支出DataTable

    End Class

    Partial Class 日記DataTable

    End Class

End Class
