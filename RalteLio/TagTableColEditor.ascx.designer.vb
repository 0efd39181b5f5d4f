Option Strict On
Option Explicit On

Partial Public Class TagTableColEditor
End Class
