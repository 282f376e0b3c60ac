Option Explicit On
Option Strict On

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

End Class
