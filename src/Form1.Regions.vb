<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1

    'Required by the Windows Form Designer

#Region " Declarations "




#End Region



#Region "Moving Items on the Jersey (I know it's messy, but I couldn't find an easier way to do it)"


#Region "Text Moving"

#End Region

#Region " Outlines Moving "

#End Region

#Region " Extra Layer Moving "

#End Region

#Region " Cursor Hand "

#End Region



#End Region


End Class
