Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'TimerO Timer

End Class
