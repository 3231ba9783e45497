Imports System.Drawing.Text
Imports System.Runtime.InteropServices

Module CustomFont

    Private _pfc As PrivateFontCollection = Nothing

    ''' <summary>
    ''' The font is loaded on first request only. Each call builds a new Font from the first family
    ''' of the embedded resource, so the caller owns and disposes it.
    ''' </summary>
    Public ReadOnly Property GetInstance(ByVal Size As Single, ByVal style As System.Drawing.FontStyle) As Font
        Get
            If (_pfc Is Nothing) Then
                LoadFont()
            End If
            ' Mono's System.Drawing draws no glyphs from a memory font (boxes at a wrong size), so
            ' there the family is taken by its name from the installed fonts.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then Return New Font(_pfc.Families(0).Name, Size, style)
            Return New Font(_pfc.Families(0), Size, style)
        End Get
    End Property


    Private Sub LoadFont()
        Try
            _pfc = New PrivateFontCollection()

            ' AddMemoryFont takes a pointer and a length, so the resource bytes are copied into
            ' unmanaged memory first.
            Dim fontMemPointer As IntPtr = Marshal.AllocCoTaskMem(My.Resources.lhf_ballpark_swashes.Length)
            Marshal.Copy(My.Resources.lhf_ballpark_swashes, 0, fontMemPointer, My.Resources.lhf_ballpark_swashes.Length)
            _pfc.AddMemoryFont(fontMemPointer, My.Resources.lhf_ballpark_swashes.Length)
            Marshal.FreeCoTaskMem(fontMemPointer)
        Catch ex As Exception
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Module
