' Declares an empty form whose behavior comes entirely from StrataFrame's StandardForm.
Option Explicit On
Option Strict On
Imports MicroFour.StrataFrame.UI.Windows.Forms

''' <summary>
''' AppMain.InitApplication adds this type to e.Forms for preloading.
''' </summary>
Public Class Form1
    Inherits StandardForm

End Class
