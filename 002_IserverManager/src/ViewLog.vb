Imports System.ComponentModel
Public Class ViewLog

    ''' <summary>
    ''' Only designer setup; callers fill LogText, which users cannot edit.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
