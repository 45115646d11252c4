' Declares the main form's shared fields (save and counter values, two small fonts, autocomplete
' string lists and license strings), builds its designer controls in the constructor and releases
' them on disposal.
Partial Public Class Main

    Inherits System.Windows.Forms.Form

    Public SaveSchalter As Integer = 0
    Public T_Counter As Integer = 0
    Private oFont As Object = New System.Drawing.Font("Microsoft Sans Serif", 7, System.Drawing.FontStyle.Regular)
    Private oFont2 As Object = New System.Drawing.Font("Microsoft Sans Serif", 8, System.Drawing.FontStyle.Regular)

    Dim lst As New List(Of String)
    Dim MySource As New AutoCompleteStringCollection()


    Public SFound As Integer = 0

    Dim nodes As New List(Of String)

    Public Lizenzdatei As String = ""
    Public Lizenzinhaber As String = ""
    Public Lizenzinhaber_Text As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not when disposing is False
            ' during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally guarantees the base Form cleanup runs even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.

End Class
