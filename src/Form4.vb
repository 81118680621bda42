' Partial form holding two public integer fields; its constructor only calls InitializeComponent.
Partial Public Class Form4
    Public MarkerNumber As Integer
    Public comErrorRetry As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
