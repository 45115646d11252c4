' Splash form that shows the assembly version, fades in while advancing a progress bar, then fades
' out and closes. Each Timer1 tick raises opacity by 0.05 and steps PB1 until opacity reaches 1.
' When Timer's interval is 4000, its tick starts Timer2, which lowers opacity each tick and closes
' the form.
Option Explicit On
Option Strict On

Imports System.Drawing.Drawing2D
Imports System.Reflection

Public Class Splashscreen
    Public Counter As Single

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim rec As New Rectangle(0, 0, Me.Width, Me.Height)
        Using Pinsel As New LinearGradientBrush(rec, Color.White, Color.Black, LinearGradientMode.ForwardDiagonal)
            e.Graphics.FillRectangle(Pinsel, rec)
        End Using
    End Sub


    Private Sub Splashscreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Opacity = 0.1
        Dim aName As AssemblyName = Assembly.GetExecutingAssembly.GetName
        Dim v As String = aName.Version.ToString

        Me.Lbl_Version.Text = v

        Timer1.Start()
        Timer.Start()
    End Sub

    Private Sub Weiter()
        If PB1.Value < 200 Then
            PB1.Value += 11
        End If
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        If Timer.Interval = 4000 Then
            Timer2.Start()
            Me.Lbl_Laden.Text = "Programm wird gestartet..."
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Opacity += 0.05
        ' Errors from Weiter, such as a value beyond PB1's maximum, are ignored so the fade-in
        ' keeps going.
        Try
            Weiter()
        Catch
        End Try

        ' Form opacity is capped at 1, so repeated 0.05 steps end on exactly 1 and stop the
        ' fade-in here.
        If Me.Opacity = 1 Then
            Timer1.Stop()
            Timer.Start()
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Me.Opacity -= 0.05


        ' Uses <= because stepped opacity need not land exactly on 0.1.
        If Me.Opacity <= 0.1 Then
            Me.Close()

        End If
    End Sub


End Class
