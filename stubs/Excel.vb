' Stand-in for Microsoft Excel, a host program that can't be had here: only the members that
' Tableau's Excel import calls. It reads the real .xls or .xlsx file through ExcelDataReader.
Imports ExcelDataReader

Namespace Excel

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal Filename As String) As Workbook
            Return New Workbook(Filename)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly Feuilles As New List(Of Worksheet)

        Friend Sub New(ByVal Filename As String)
            Using flux As Stream = File.OpenRead(Filename), lecteur As IExcelDataReader = ExcelReaderFactory.CreateReader(flux)
                Do
                    Dim feuille As New Worksheet
                    While lecteur.Read()
                        Dim ligne(lecteur.FieldCount - 1) As Object
                        For i As Integer = 0 To lecteur.FieldCount - 1
                            ligne(i) = lecteur.GetValue(i)
                        Next
                        feuille.Lignes.Add(ligne)
                    End While
                    Feuilles.Add(feuille)
                Loop While lecteur.NextResult()
            End Using
        End Sub

        ''' <summary>Sheets are numbered from 1, as in Excel.</summary>
        Public ReadOnly Property Worksheets(ByVal Index As Integer) As Worksheet
            Get
                Return Feuilles(Index - 1)
            End Get
        End Property

        Public Sub Close()
        End Sub

        Friend ReadOnly Property Nombre As Integer
            Get
                Return Feuilles.Count
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Lignes As New List(Of Object())

        ''' <summary>Rows and columns are numbered from 1; a cell past the data is empty.</summary>
        Public ReadOnly Property Cells(ByVal Row As Integer, ByVal Column As Integer) As Range
            Get
                Dim valeur As Object = Nothing
                If Row <= Lignes.Count AndAlso Column <= Lignes(Row - 1).Length Then valeur = Lignes(Row - 1)(Column - 1)
                If TypeOf valeur Is DBNull Then valeur = Nothing
                Return New Range(valeur)
            End Get
        End Property
    End Class

    Public Class Range
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal valeur As Object)
            Value = valeur
        End Sub
    End Class

End Namespace
