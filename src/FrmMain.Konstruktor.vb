Imports System.IO 'Für die Arbeit mit Dateien
Imports Microsoft.Win32 'Für die Arbeit mit der Registry

Imports CALVILIN.SFDProfi


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    ''' <summary>
    ''' WithEvents fields are Nothing until assigned, and Handles clauses only take effect once a
    ''' control is stored in the field.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    'Das Formular überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Other managed objects are touched only when disposing is True, meaning Dispose was
        ' called rather than the finalizer; on the finalizer path they may already be finalized.
        If disposing Then
            ' components stays Nothing when the form holds no components that need disposal, so
            ' the check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's window handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    'Kann mit dem Windows Form-Designer modifiziert werden.
#End Region

End Class
