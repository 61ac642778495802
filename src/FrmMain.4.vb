Imports System.IO.Ports
Imports System.Math

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Control"



#End Region


End Class
