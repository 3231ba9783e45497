' Holds a Krypton-styled form's state: a font dialog instance, load and drop-down flags, and ten
' numbered hover and drag flag pairs. All flags start False except DoNotLoad. Construction builds
' the designer controls, and disposal releases the component container before the base form cleans
' up.
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private FormIsLoaded As Boolean = False
    Private fontDialog As New CustomFontDialog.FontDialog
    Private DoNotLoad As Boolean = True
    Private DroppedDown As Boolean = False

    Dim overpic1 As Boolean = False
    Dim overpic2 As Boolean = False
    Dim overpic3 As Boolean = False
    Dim overpic4 As Boolean = False
    Dim overpic5 As Boolean = False
    Dim overpic6 As Boolean = False
    Dim overpic7 As Boolean = False
    Dim overpic8 As Boolean = False
    Dim overpic9 As Boolean = False
    Dim overpic10 As Boolean = False

    Dim Dragging As Boolean = False
    Dim Dragging2 As Boolean = False
    Dim Dragging3 As Boolean = False
    Dim Dragging4 As Boolean = False
    Dim Dragging5 As Boolean = False
    Dim Dragging6 As Boolean = False
    Dim Dragging7 As Boolean = False
    Dim Dragging8 As Boolean = False
    Dim Dragging9 As Boolean = False
    Dim Dragging10 As Boolean = False

    ''' <summary>
    ''' The designer controls must be built here before any event handler touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is skipped when it is Nothing or when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form's disposal run even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
