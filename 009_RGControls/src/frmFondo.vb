' Declares the form class frmFondo, whose body adds no members here.
Imports System.Windows.Forms
Public Class frmFondo

End Class
