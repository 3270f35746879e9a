Imports System.Xml.Serialization
Imports System.IO

Namespace Tools

    ''' <summary>
    ''' Klasa generyczna, możne przechować każdy obiekt
    ''' </summary>
    ''' <typeparam name="ObjectType">Ogólny Typ Obketu</typeparam>
    <Serializable()> _
    Public MustInherit Class XmlParser(Of ObjectType)

        Protected Friend Property ParserFileName() As String

        ''' <summary>
        ''' Zapisuje obiekt do pliku.
        ''' </summary>
        Public Function Save(Optional ByVal ParserFileName As String = "") As Boolean
            Dim Result As Boolean = False
            'Jeżeli nie podano SourceFielName, to bierzemy FileName skojażony z Obiektem 
            If ParserFileName.Length = 0 Then
                ParserFileName = Me.ParserFileName
            End If
            Dim Stream As Stream = Nothing
            Dim Bin As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            Try
                Stream = File.Create(ParserFileName)
                Bin.Serialize(Stream, Me)
                Result = True
            Catch E As Exception
                Throw New Exception(E.Message)
            Finally
                If Stream IsNot Nothing Then
                    Stream.Close()
                End If
            End Try
            Return Result
        End Function

        ''' <summary>
        ''' Funkcja statyczna, odczytuje z pliku i tworzy obiekt
        ''' </summary>
        ''' <returns>Obiekt</returns>
        Public Shared Function CreateInstance(ByVal SourceFileName As String) As ObjectType
            'Jeżeli plik jeszcze nie istnieje, zwracamy zero
            If Not File.Exists(SourceFileName) Then
                Return Nothing
            End If
            'Tworzymy formater plików
            Dim filestr As Stream = File.OpenRead(SourceFileName)
            Dim bf As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            Dim reader As Object = Nothing
            'Czytamy plik do pamięci
            Try
                reader = bf.Deserialize(filestr)
            Catch ex As Exception
            End Try
            filestr.Close()
            'Ustawiamy źródło Obiektu
            If TypeOf reader Is XmlParser(Of ObjectType) Then
                DirectCast(reader, XmlParser(Of ObjectType)).ParserFileName = SourceFileName
            End If
            'Zwracamy Obiekt
            Return CType(reader, ObjectType)
        End Function

    End Class
End Namespace
