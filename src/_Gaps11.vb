' TEMPORARY SCAFFOLD: members still to be written for real; this file goes when they are.
Public Class frmSetIP
    Inherits Form
End Class
Public Class frmSet
    Inherits Form
End Class
