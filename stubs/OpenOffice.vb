' Stand-in for OpenOffice Calc, a host program that Tableau reaches through
' CreateObject("com.sun.star.ServiceManager"): only the members that its import calls. It reads
' the real file: .ods (a zip holding content.xml) itself, .xls and .xlsx through the Excel stand-in.
Imports System.IO.Compression
Imports System.Runtime.InteropServices
Imports System.Xml

Namespace OpenOffice

    <ProgId("com.sun.star.ServiceManager")>
    Public Class ServiceManager
        ''' <summary>
        ''' The Service name is ignored and a Desktop is always returned, whereas the real service
        ''' manager creates whichever service the name asks for.
        ''' </summary>
        Public Function createInstance(ByVal Service As String) As Object
            Return New Desktop
        End Function
    End Class

    Public Class Desktop
        ''' <summary>
        ''' Only the path of the URL is used; the frame name, search flags and arguments such as a
        ''' Hidden property are ignored, unlike Calc.
        ''' </summary>
        Public Function loadComponentFromURL(ByVal URL As String, ByVal Cadre As String, ByVal Options As Integer, ByVal Arguments As Object()) As Object
            Return New Document(New Uri(URL).LocalPath)
        End Function
    End Class

    ''' <summary>
    ''' The document stands for its own controller, frame, window and sheet list too: the import only
    ''' hides it, takes its first sheet and closes it.
    ''' </summary>
    Public Class Document
        Private ReadOnly Feuilles As New List(Of Feuille)

        Friend Sub New(ByVal Chemin As String)
            If Path.GetExtension(Chemin).ToLower() = ".ods" Then
                LireOds(Chemin)
            Else
                Dim Classeur As New Excel.Workbook(Chemin)
                For n As Integer = 1 To Classeur.Nombre
                    Feuilles.Add(New Feuille(Classeur.Worksheets(n)))
                Next
            End If
        End Sub

        Public ReadOnly Property Sheets As Document
            Get
                Return Me
            End Get
        End Property

        Public Function getByIndex(ByVal Index As Integer) As Feuille
            Return Feuilles(Index)
        End Function

        Public ReadOnly Property CurrentController As Document
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Frame As Document
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property ContainerWindow As Document
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' Does nothing, whereas Calc shows or hides the document's window.
        ''' </summary>
        Public Sub setVisible(ByVal Visible As Boolean)
        End Sub

        ''' <summary>
        ''' Does nothing, whereas Calc closes the document; the stub already closed its file when it
        ''' was read.
        ''' </summary>
        Public Sub close(ByVal DeliverOwnership As Boolean)
        End Sub

        ''' <summary>
        ''' Repeated rows and cells stand for as many; empty ones are only kept when something
        ''' follows them, so the trailing repeats of a sheet cost nothing.
        ''' </summary>
        Private Sub LireOds(ByVal Chemin As String)
            Dim Contenu As New XmlDocument
            Using Archive As ZipArchive = ZipFile.OpenRead(Chemin), Flux As Stream = Archive.GetEntry("content.xml").Open()
                Contenu.Load(Flux)
            End Using
            Dim Espaces As New XmlNamespaceManager(Contenu.NameTable)
            Espaces.AddNamespace("table", "urn:oasis:names:tc:opendocument:xmlns:table:1.0")
            Espaces.AddNamespace("text", "urn:oasis:names:tc:opendocument:xmlns:text:1.0")

            For Each Table As XmlNode In Contenu.SelectNodes("//table:table", Espaces)
                Dim Feuille As New Excel.Worksheet
                Dim LignesVides As Integer = 0
                For Each Ligne As XmlElement In Table.SelectNodes(".//table:table-row", Espaces)
                    Dim Cellules As New List(Of Object)
                    Dim CellulesVides As Integer = 0
                    For Each Cellule As XmlElement In Ligne.SelectNodes("table:table-cell|table:covered-table-cell", Espaces)
                        Dim Texte As String = String.Join(vbLf, Cellule.SelectNodes("text:p", Espaces).Cast(Of XmlNode).Select(Function(p) p.InnerText))
                        Dim Fois As Integer = Repetition(Cellule, "table:number-columns-repeated")
                        If Texte = "" Then
                            CellulesVides += Fois
                        Else
                            For i As Integer = 1 To CellulesVides
                                Cellules.Add(Nothing)
                            Next
                            CellulesVides = 0
                            For i As Integer = 1 To Fois
                                Cellules.Add(Texte)
                            Next
                        End If
                    Next
                    Dim FoisLigne As Integer = Repetition(Ligne, "table:number-rows-repeated")
                    If Cellules.Count = 0 Then
                        LignesVides += FoisLigne
                    Else
                        For i As Integer = 1 To LignesVides
                            Feuille.Lignes.Add(New Object() {})
                        Next
                        LignesVides = 0
                        For i As Integer = 1 To FoisLigne
                            Feuille.Lignes.Add(Cellules.ToArray())
                        Next
                    End If
                Next
                Feuilles.Add(New Feuille(Feuille))
            Next
        End Sub

        Private Shared Function Repetition(ByVal Element As XmlElement, ByVal Attribut As String) As Integer
            Dim Valeur As String = Element.GetAttribute(Attribut.Split(":"c)(1), "urn:oasis:names:tc:opendocument:xmlns:table:1.0")
            Return If(Valeur = "", 1, CInt(Valeur))
        End Function
    End Class

    Public Class Feuille
        Private ReadOnly Donnees As Excel.Worksheet

        Friend Sub New(ByVal Donnees As Excel.Worksheet)
            Me.Donnees = Donnees
        End Sub

        ''' <summary>Columns and rows are numbered from 0, as in Calc.</summary>
        Public Function getcellbyposition(ByVal Colonne As Integer, ByVal Ligne As Integer) As Cellule
            Return New Cellule(Donnees.Cells(Ligne + 1, Colonne + 1).Value)
        End Function
    End Class

    Public Class Cellule
        Public ReadOnly Property [String] As String

        Friend Sub New(ByVal Valeur As Object)
            [String] = If(Valeur Is Nothing, "", Convert.ToString(Valeur, Globalization.CultureInfo.InvariantCulture))
        End Sub
    End Class

End Namespace
