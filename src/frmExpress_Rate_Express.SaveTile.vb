Partial Public Class frmExpress_Rate_Express
    ''' <summary>Records the finished import (code, user, time) in express_tileimport, the list cbotile shows.</summary>
    Private Sub saveTile()
        ExecParams("Insert into express_tileimport (id, code, dateupdate, userupdate) values (@p0, @p1, GETDATE(), @p2)", Guid.NewGuid, UCase(txtCode.Text.Trim), strUserId)
    End Sub
End Class
