' Declares a class that cannot be inherited and has no members, compiled with strict and explicit
' typing.
Option Strict On
Option Explicit On
Public NotInheritable Class clsCommonDialog

End Class
