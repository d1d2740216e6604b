Partial Public Class CRM_Route
End Class
