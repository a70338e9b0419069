Imports System.Diagnostics
Imports System.Globalization
Imports System.IO
Imports System.Xml

''' <summary>
''' Writes a text document in OpenDocument's flat XML form (.fodt) and hands it to OpenOffice
''' (LibreOffice's soffice program): shown to the user, or turned into a PDF.
''' </summary>
Public Class clsOO_Testo
    Private Shared ReadOnly Spazi As New Dictionary(Of String, String) From {
        {"office", "urn:oasis:names:tc:opendocument:xmlns:office:1.0"},
        {"style", "urn:oasis:names:tc:opendocument:xmlns:style:1.0"},
        {"text", "urn:oasis:names:tc:opendocument:xmlns:text:1.0"},
        {"table", "urn:oasis:names:tc:opendocument:xmlns:table:1.0"},
        {"fo", "urn:oasis:names:tc:opendocument:xmlns:xsl-fo-compatible:1.0"}}

    Private Shared Programma As String
    Private Shared Documento As XmlDocument
    Private Shared Stili As XmlElement
    Private Shared Testo As XmlElement
    Private Shared Tabella As XmlElement

    ''' <summary>
    ''' True where the soffice program is found: on the PATH, or in the usual program folder.
    ''' </summary>
    Public Shared Function ControllaPresenzaOpenOffice() As Boolean
        Dim Cartelle As New List(Of String)(Environment.GetEnvironmentVariable("PATH").Split(Path.PathSeparator))
        For Each Programmi As String In {Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86)}
            Cartelle.Add(Path.Combine(Programmi, "LibreOffice", "program"))
            Cartelle.Add(Path.Combine(Programmi, "OpenOffice 4", "program"))
        Next
        For Each Cartella As String In Cartelle
            For Each Nome As String In {"soffice", "soffice.exe"}
                If Cartella <> "" AndAlso File.Exists(Path.Combine(Cartella, Nome)) Then
                    Programma = Path.Combine(Cartella, Nome)
                    Return True
                End If
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Starts a document that opens in OpenOffice once the caller has written it, when the
    ''' program is next idle.
    ''' </summary>
    Public Shared Sub CreaNuovoDocumento()
        NuovoDocumento()
        RemoveHandler Application.Idle, AddressOf ApriDocumento
        AddHandler Application.Idle, AddressOf ApriDocumento
    End Sub

    ''' <summary>
    ''' Starts a document that is not shown; SalvaPDF saves it.
    ''' </summary>
    Public Shared Sub CreaDocumentoNascosto()
        NuovoDocumento()
    End Sub

    Public Shared Sub InserisciData()
        Testo.AppendChild(Paragrafo("text:p", Date.Today.ToShortDateString, ""))
    End Sub

    Public Shared Sub InserisciTitolo(ByVal Titolo As String)
        Dim Intestazione As XmlElement = Paragrafo("text:h", Titolo, Stile(True, 18, True))
        Intestazione.SetAttributeNode(Attributo("text:outline-level", "1"))
        Testo.AppendChild(Intestazione)
    End Sub

    ''' <summary>
    ''' Adds a paragraph; Dimensione is its size in points, 0 for the document's own.
    ''' </summary>
    Public Shared Sub ScriviTesto(ByVal Frase As String, ByVal Dimensione As Single)
        Testo.AppendChild(Paragrafo("text:p", Frase, If(Dimensione > 0, Stile(False, Dimensione, False), "")))
    End Sub

    Public Shared Sub InserisciTabella(ByVal Colonne As Integer, ByVal Righe As Integer)
        Tabella = Nodo("table:table", "table:name", "Tabella1")
        Tabella.AppendChild(Nodo("table:table-column", "table:number-columns-repeated", Colonne.ToString))
        For r As Integer = 1 To Righe
            Dim Riga As XmlElement = Nodo("table:table-row")
            For c As Integer = 1 To Colonne
                Riga.AppendChild(Nodo("table:table-cell", "table:style-name", "Bordo", "office:value-type", "string"))
            Next
            Tabella.AppendChild(Riga)
        Next
        Testo.AppendChild(Tabella)
    End Sub

    ''' <summary>
    ''' Writes centred text at Dimensione points in a cell of the table; columns and rows count
    ''' from 1. Each line of the text becomes a paragraph of the cell.
    ''' </summary>
    Public Shared Sub InserisciTestoCentratoCella(ByVal Colonna As Integer, ByVal Riga As Integer, ByVal Frase As String, ByVal Dimensione As Single)
        Dim Cella As XmlNode = Tabella.GetElementsByTagName("table-row", Spazi("table"))(Riga - 1).ChildNodes(Colonna - 1)
        Do While Cella.HasChildNodes
            Cella.RemoveChild(Cella.FirstChild)
        Loop
        For Each Linea As String In Frase.Split({vbCrLf, vbCr, vbLf}, StringSplitOptions.None)
            Cella.AppendChild(Paragrafo("text:p", Linea, Stile(True, Dimensione, False)))
        Next
    End Sub

    ''' <summary>
    ''' Asks where to save, then has OpenOffice turn the document into that PDF.
    ''' </summary>
    Public Shared Sub SalvaPDF()
        Dim Finestra As New SaveFileDialog
        Finestra.Filter = "*.pdf|*.pdf"
        If Finestra.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Sorgente As String = SalvaDocumento()
        ' A profile of its own lets the conversion run while OpenOffice is open for the user.
        Dim Profilo As String = New Uri(Path.Combine(Path.GetTempPath(), "LetturaRapida_OpenOffice")).AbsoluteUri
        Dim Avvio As New ProcessStartInfo(Programma, "-env:UserInstallation=" & Profilo & " --headless --convert-to pdf --outdir """ & Path.GetDirectoryName(Sorgente) & """ """ & Sorgente & """")
        Avvio.UseShellExecute = False
        Using Conversione As Process = Process.Start(Avvio)
            Conversione.WaitForExit()
        End Using
        File.Copy(Path.ChangeExtension(Sorgente, ".pdf"), Finestra.FileName, True)
    End Sub

    Private Shared Sub ApriDocumento(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Application.Idle, AddressOf ApriDocumento
        Process.Start(Programma, """" & SalvaDocumento() & """")
    End Sub

    Private Shared Sub NuovoDocumento()
        Documento = New XmlDocument
        Dim Radice As XmlElement = Nodo("office:document", "office:version", "1.2", "office:mimetype", "application/vnd.oasis.opendocument.text")
        For Each Spazio As KeyValuePair(Of String, String) In Spazi
            Radice.SetAttribute("xmlns:" & Spazio.Key, Spazio.Value)
        Next
        Documento.AppendChild(Documento.CreateXmlDeclaration("1.0", "UTF-8", Nothing))
        Documento.AppendChild(Radice)
        Stili = Nodo("office:automatic-styles")
        Dim Bordo As XmlElement = Nodo("style:style", "style:name", "Bordo", "style:family", "table-cell")
        Bordo.AppendChild(Nodo("style:table-cell-properties", "fo:border", "0.5pt solid #000000", "fo:padding", "0.1cm"))
        Stili.AppendChild(Bordo)
        Radice.AppendChild(Stili)
        Testo = Nodo("office:text")
        Radice.AppendChild(Nodo("office:body")).AppendChild(Testo)
        Tabella = Nothing
    End Sub

    Private Shared Function SalvaDocumento() As String
        Dim Nome As String = Path.Combine(Path.GetTempPath(), "LetturaRapida_" & Now.ToString("yyyyMMdd_HHmmss_fff") & ".fodt")
        Documento.Save(Nome)
        Return Nome
    End Function

    ''' <summary>
    ''' The name of a paragraph style of the given alignment, size and weight, made the first time.
    ''' </summary>
    Private Shared Function Stile(ByVal Centrato As Boolean, ByVal Dimensione As Single, ByVal Grassetto As Boolean) As String
        Dim Punti As String = Dimensione.ToString(CultureInfo.InvariantCulture)
        Dim Nome As String = If(Centrato, "C", "S") & Punti.Replace(".", "_") & If(Grassetto, "G", "")
        If Stili.SelectSingleNode("*[@*[local-name()='name']='" & Nome & "']") Is Nothing Then
            Dim Nuovo As XmlElement = Nodo("style:style", "style:name", Nome, "style:family", "paragraph")
            If Centrato Then Nuovo.AppendChild(Nodo("style:paragraph-properties", "fo:text-align", "center"))
            Nuovo.AppendChild(Nodo("style:text-properties", "fo:font-size", Punti & "pt", "fo:font-weight", If(Grassetto, "bold", "normal")))
            Stili.AppendChild(Nuovo)
        End If
        Return Nome
    End Function

    Private Shared Function Paragrafo(ByVal Nome As String, ByVal Frase As String, ByVal NomeStile As String) As XmlElement
        Dim Elemento As XmlElement = Nodo(Nome)
        If NomeStile <> "" Then Elemento.SetAttributeNode(Attributo("text:style-name", NomeStile))
        Elemento.InnerText = Frase
        Return Elemento
    End Function

    ''' <summary>
    ''' An element named with its prefix, e.g. "text:p"; Attributi alternates names and values.
    ''' </summary>
    Private Shared Function Nodo(ByVal Nome As String, ByVal ParamArray Attributi() As String) As XmlElement
        Dim Elemento As XmlElement = Documento.CreateElement(Nome, Spazi(Nome.Split(":"c)(0)))
        For i As Integer = 0 To Attributi.Length - 2 Step 2
            Elemento.SetAttributeNode(Attributo(Attributi(i), Attributi(i + 1)))
        Next
        Return Elemento
    End Function

    Private Shared Function Attributo(ByVal Nome As String, ByVal Valore As String) As XmlAttribute
        Dim Nuovo As XmlAttribute = Documento.CreateAttribute(Nome, Spazi(Nome.Split(":"c)(0)))
        Nuovo.Value = Valore
        Return Nuovo
    End Function
End Class
