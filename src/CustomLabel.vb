' A label whose background changes to a hover color while the mouse is over it and returns to its
' earlier color when the mouse leaves. On enter, the current BackColor is saved into
' DefaultsBackColor before MouseEnterBackColor is applied, so leaving restores whatever color was
' showing just before the hover.
Imports System.ComponentModel
Imports System.Drawing
Imports DevComponents.DotNetBar

Public Class CustomLabel
    Inherits LabelX

    Private _defaultBackColor As Color = Color.Transparent
    Private _MouseEnterBackColor As Color = Color.Transparent

    Public Property DefaultsBackColor() As Color
        Get
            Return _defaultBackColor
        End Get
        Set(ByVal value As Color)
            _defaultBackColor = value
        End Set
    End Property

    <DefaultValue(GetType(System.Drawing.Color), "Transparent")>
    Public Property MouseEnterBackColor() As Color
        Get
            Return _MouseEnterBackColor
        End Get
        Set(ByVal value As Color)
            _MouseEnterBackColor = value
        End Set
    End Property

    Private Sub CustomLabel_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' Saving must come before the overwrite on the next line; in the other order, MouseLeave
        ' would "restore" the hover color.
        DefaultsBackColor = Me.BackColor
        Me.BackColor = MouseEnterBackColor
    End Sub

    Private Sub CustomLabel_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        Me.BackColor = DefaultsBackColor
    End Sub

End Class
