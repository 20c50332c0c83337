' Declares the wkipedia class and gives it no members or handlers.
Imports System.Windows.Media.Animation

Public Class wkipedia


End Class
