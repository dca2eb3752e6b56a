' Stand-in for DAO's DBEngine, the Jet database engine's COM library, which exists only on
' Windows. It holds the one member the program calls: CompactDatabase checks the source is a
' Jet/Access database and that the destination is free, then writes the source's content to
' the destination. It does not reorganise pages and does not check the password.
Namespace DAO

    Public Class DBEngine

        Public Sub CompactDatabase(SrcName As String, DstName As String, Optional DstLocale As Object = Nothing, Optional Options As Object = Nothing, Optional SrcLocale As Object = Nothing)
            Dim contenuto As Byte() = IO.File.ReadAllBytes(SrcName)
            Dim firma As String = If(contenuto.Length >= 19, Text.Encoding.ASCII.GetString(contenuto, 4, 15), String.Empty)
            If firma <> "Standard Jet DB" AndAlso firma <> "Standard ACE DB" Then
                Throw New InvalidOperationException("Il file " & SrcName & " non è un database Jet/Access.")
            End If
            If IO.File.Exists(DstName) Then
                Throw New IO.IOException("Il database " & DstName & " esiste già.")
            End If
            IO.File.WriteAllBytes(DstName, contenuto)
        End Sub

    End Class

End Namespace
