Option Strict On
Option Explicit On

Partial Class [Global]
End Class
