' Stands in for CustomFontDialog.FontDialog: the Windows Forms font dialog, with a list of
' recently used font families.
Namespace CustomFontDialog

    Public Class FontDialog
        Inherits System.Windows.Forms.FontDialog

        Public ReadOnly Property RecentFonts As New List(Of FontFamily)

        ''' <summary>Puts the family first in the recent list.</summary>
        Public Sub AddFontToRecentList(ByVal family As FontFamily)
            RecentFonts.RemoveAll(Function(f) f.Name = family.Name)
            RecentFonts.Insert(0, family)
        End Sub
    End Class

End Namespace
