Option Explicit On

Imports System.Drawing.Imaging
Imports CALVILIN.ClassConfig
Imports System.Security.Permissions

Partial Public Class FrmMain

    Inherits System.Windows.Forms.Form

End Class
