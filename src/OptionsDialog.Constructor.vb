Partial Public Class OptionsDialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                ' The clock is released only on an explicit Dispose and only when components
                ' exists; the finalizer path leaves managed objects alone.
                Clock1.Dispose()
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing the clock or components throws, so the form's own handle
            ' still gets released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

End Class
