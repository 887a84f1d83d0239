' Screens whose content is not in these files. Only Form37's exit uses them, to dispose them, so
' each is a plain empty form.
Namespace SmartDeviceProject1
''' <summary>
''' Unlike the pages in Pages.vb, none of these forms handles Closing, so closing one of them really
''' closes it and does not lead to Form37. Each has no members of its own, so showing one shows a
''' blank window. Anything added to one of these classes also appears on the screen that Form37's
''' exit disposes.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form
End Class
Public Class Form6
    Inherits System.Windows.Forms.Form
End Class
Public Class Form7
    Inherits System.Windows.Forms.Form
End Class
Public Class Form8
    Inherits System.Windows.Forms.Form
End Class
Public Class Form10
    Inherits System.Windows.Forms.Form
End Class
Public Class Form11
    Inherits System.Windows.Forms.Form
End Class
Public Class Form12
    Inherits System.Windows.Forms.Form
End Class
Public Class Form13
    Inherits System.Windows.Forms.Form
End Class
Public Class Form14
    Inherits System.Windows.Forms.Form
End Class
Public Class Form15
    Inherits System.Windows.Forms.Form
End Class
Public Class Form16
    Inherits System.Windows.Forms.Form
End Class
Public Class Form17
    Inherits System.Windows.Forms.Form
End Class
Public Class Form18
    Inherits System.Windows.Forms.Form
End Class
Public Class Form19
    Inherits System.Windows.Forms.Form
End Class
Public Class Form20
    Inherits System.Windows.Forms.Form
End Class
Public Class Form21
    Inherits System.Windows.Forms.Form
End Class
Public Class Form22
    Inherits System.Windows.Forms.Form
End Class
Public Class Form23
    Inherits System.Windows.Forms.Form
End Class
''' <summary>
''' Form30, Form31 and Form33 to Form35 are as empty as the forms above. The numbers missing from
''' this run belong to screens that have content or their own Closing handler.
''' </summary>
Public Class Form30
    Inherits System.Windows.Forms.Form
End Class
Public Class Form31
    Inherits System.Windows.Forms.Form
End Class
Public Class Form33
    Inherits System.Windows.Forms.Form
End Class
Public Class Form34
    Inherits System.Windows.Forms.Form
End Class
Public Class Form35
    Inherits System.Windows.Forms.Form
End Class
End Namespace
