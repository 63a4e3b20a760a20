' Stand-in for the DevExpress WinForms controls that Reproductor1 uses, on plain Windows Forms.
' Only the members that the program calls; skins are not rebuilt.
Imports System.ComponentModel

Namespace DevExpress.Utils
    ''' <summary>
    ''' The image that a button or a ribbon page shows.
    ''' </summary>
    Public Class ImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>
    ''' Which of an appearance's values are in use.
    ''' </summary>
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
    End Class

    ''' <summary>
    ''' A form's appearance, held apart from the form's own colours.
    ''' </summary>
    Public Class AppearanceObject
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions()
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public NotInheritable Class BonusSkins
        ''' <summary>
        ''' True once the bonus skins are registered.
        ''' </summary>
        Public Shared ReadOnly Property Registered As Boolean

        Public Shared Sub Register()
            _Registered = True
        End Sub
    End Class
End Namespace

Namespace DevExpress.Skins
    Public NotInheritable Class SkinManager
        ''' <summary>
        ''' True once form skins are on.
        ''' </summary>
        Public Shared ReadOnly Property FormSkinsEnabled As Boolean

        Public Shared Sub EnableFormSkins()
            _FormSkinsEnabled = True
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars
    Public Class BarItem
        Public Property Id As Integer
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    ''' <summary>
    ''' A form that hosts a ribbon and a status bar.
    ''' </summary>
    Public Class RibbonForm
        Inherits Form

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        ''' <summary>
        ''' Held here, not handed to the form, which refuses a transparent BackColor.
        ''' </summary>
        Public ReadOnly Property Appearance As New Utils.AppearanceObject()
    End Class

    ''' <summary>
    ''' Shows its pages' captions with their images, and the groups of the first page.
    ''' </summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ExpandCollapseItem As New BarItem()
        Public ReadOnly Property Items As New List(Of BarItem)()
        Public Property MaxItemId As Integer
        Public ReadOnly Property Pages As New List(Of RibbonPage)()
        Public Property StatusBar As RibbonStatusBar

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x = 8
            For Each Page As RibbonPage In Pages
                If Page.ImageOptions.Image IsNot Nothing Then
                    e.Graphics.DrawImage(Page.ImageOptions.Image, x, 6, 16, 16)
                    x += 20
                End If
                TextRenderer.DrawText(e.Graphics, Page.Text, Font, New Point(x, 6), ForeColor)
                x += TextRenderer.MeasureText(Page.Text, Font).Width + 16
            Next
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, 28, Width, 28)
            If Pages.Count = 0 Then Return
            x = 8
            For Each Group As RibbonPageGroup In Pages(0).Groups
                Dim Box As New Rectangle(x, 34, Math.Max(120, TextRenderer.MeasureText(Group.Text, Font).Width + 16), Height - 42)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, Box)
                TextRenderer.DrawText(e.Graphics, Group.Text, Font, New Rectangle(Box.X, Box.Bottom - 20, Box.Width, 20), ForeColor, TextFormatFlags.HorizontalCenter)
                x = Box.Right + 6
            Next
        End Sub
    End Class

    Public Class RibbonPage
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)()
        Public ReadOnly Property ImageOptions As New Utils.ImageOptions()
    End Class

    Public Class RibbonPageGroup
        Public Property Name As String
        Public Property Text As String
    End Class

    Public Class RibbonStatusBar
        Inherits Control

        Public Property Ribbon As RibbonControl
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' A button that shows its image beside its text.
    ''' </summary>
    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property ImageOptions As New Utils.ImageOptions()

        Protected Overrides Sub OnCreateControl()
            Image = ImageOptions.Image
            TextImageRelation = TextImageRelation.ImageBeforeText
            MyBase.OnCreateControl()
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SidePanel
        Inherits Panel
    End Class
End Namespace
