Option Strict Off
Option Explicit On

Imports System.ComponentModel

''' <summary>
''' NumericUpDown that raises ValueChanged only outside BeginInit/EndInit, as the .NET Framework's
''' does. Mono raises it while InitializeComponent sets Minimum and Value, before the linked track
''' bars have their ranges, and the forms' handlers then fail; the designers create this class.
''' </summary>
Public Class InitNumericUpDown
    Inherits System.Windows.Forms.NumericUpDown
    Implements ISupportInitialize

    Private initializing As Boolean

    Private Sub BeginInitialize() Implements ISupportInitialize.BeginInit
        initializing = True
        MyBase.BeginInit()
    End Sub

    Private Sub EndInitialize() Implements ISupportInitialize.EndInit
        MyBase.EndInit()
        initializing = False
    End Sub

    Protected Overrides Sub OnValueChanged(e As EventArgs)
        If Not initializing Then MyBase.OnValueChanged(e)
    End Sub

End Class
