' Stand-in for the DevExpress fly-out panel (DevExpress.Utils.FlyoutPanel): a panel that stays
' hidden on its form and, on ShowBeakForm, pops up under its OwnerControl until HideBeakForm or a
' click elsewhere closes it.
Imports System.ComponentModel

Namespace DevExpress.Utils

    ''' <summary>Settings of the fly-out's button area.</summary>
    Public Class FlyoutPanelButtonOptions
        Public Property ButtonPanelContentAlignment As ContentAlignment = ContentAlignment.TopRight
    End Class

    Public Class FlyoutPanel
        Inherits Panel
        Implements ISupportInitialize

        Private _dropDown As ToolStripDropDown
        Private _host As ToolStripControlHost

        Public Sub New()
            Visible = False
        End Sub

        ''' <summary>The control the fly-out pops up under.</summary>
        Public Property OwnerControl As Control

        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        ''' <summary>Shows the panel as a pop-up under OwnerControl (or at the mouse).</summary>
        Public Sub ShowBeakForm()
            If _dropDown Is Nothing Then
                ' Once hosted in the pop-up the panel is no longer among its form's controls, so the form's
                ' Dispose would not reach it: it (and the pop-up) go with the form instead of being left over.
                Dim form = If(OwnerControl?.FindForm(), FindForm())
                If form IsNot Nothing Then AddHandler form.Disposed, Sub() Dispose()
                Dim size As Size = Me.Size
                _dropDown = New ToolStripDropDown() With {.AutoSize = False, .Padding = Padding.Empty, .Margin = Padding.Empty}
                _host = New ToolStripControlHost(Me) With {.AutoSize = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
                _dropDown.Items.Add(_host)
                Me.Size = size
                _host.Size = size
                _dropDown.Size = New Size(size.Width + 2, size.Height + 2)
            End If
            Visible = True
            If OwnerControl IsNot Nothing AndAlso OwnerControl.IsHandleCreated Then
                _dropDown.Show(OwnerControl, New Point(0, OwnerControl.Height))
            Else
                _dropDown.Show(Cursor.Position)
            End If
        End Sub

        Public Sub HideBeakForm()
            _dropDown?.Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _dropDown IsNot Nothing Then
                _dropDown.Items.Clear()
                _dropDown.Dispose()
                _dropDown = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>The content area of a FlyoutPanel.</summary>
    Public Class FlyoutPanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Property FlyoutPanel As FlyoutPanel

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
