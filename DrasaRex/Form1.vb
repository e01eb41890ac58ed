' Holds public day and time-slot arrays, builds the form through the designer, and releases its
' designer components on disposal.
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.Windows.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Upper bound 31 gives 32 slots, indices 0 to 31; the arrays below each have 41 slots.
    ''' </summary>
    Public monthday(31) As Integer
    Public timeofday(40) As Integer
    Public levelofday(40) As Integer
    Public str_timeofday(40) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipped when called from finalization or when no components exist.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
