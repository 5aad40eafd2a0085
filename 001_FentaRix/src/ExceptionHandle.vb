Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports ExceptionHandling

Module ExceptionHandle
    Public Sub Main()

        ' Add the event handler for handling UI thread exceptions to the event.
        UnhandledExceptionManager.AddHandler(False)

        ' Must run before frmMain creates any controls, or they draw unstyled.
        Application.EnableVisualStyles()
        Dim fMain As New frmMain()
        Application.Run(fMain)

    End Sub

End Module
