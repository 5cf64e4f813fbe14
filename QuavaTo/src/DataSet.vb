Partial Class DataSet

    Partial Class MenuParametroSottomenuDataTable

    End Class

    Partial Class MisuraDataTable

    End Class

End Class
