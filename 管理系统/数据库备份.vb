''' <summary>
''' The notice 主程序's backup button shows while the backup runs; it is disposed when the backup ends.
''' </summary>
Public Class 数据库备份
End Class
