Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports CampEdit.CETXIO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

End Class
