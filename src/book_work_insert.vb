Partial Public Class book_work_insert

End Class
