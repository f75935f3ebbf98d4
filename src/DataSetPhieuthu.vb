Partial Public Class DataSetPhieuthu
    Partial Class PhieuthuDataTable

    End Class

End Class
