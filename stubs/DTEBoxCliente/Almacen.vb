' Stand-in for the DTE service's storage (the service can't be had): every document the service takes is one
' file <RUTEmisor>_<type>_<folio>.xml in the folder named by the appSettings key DTEBoxCliente.Store (a relative
' path is taken from the application's base directory), under "produccion" or "certificacion" (Certificacion,
' Simulacion and Test are the one certification environment). The file holds the document as written, its stamp
' (TED), its tracking events, its fiscal state and its commercial answers.

Imports System.Configuration

Friend Class Registro
    Friend Ruta As String
    Friend ReadOnly Xml As XmlDocument

    Friend Sub New(ByVal xml As XmlDocument)
        Me.Xml = xml
    End Sub

    ''' <summary>A record holding the written document (not yet stored).</summary>
    Friend Shared Function Nuevo(ByVal documento As XmlDocument) As Registro
        Dim xml As New XmlDocument()
        xml.AppendChild(xml.CreateElement("Registro"))
        xml.DocumentElement.AppendChild(xml.CreateElement("Contenido")).AppendChild(xml.ImportNode(documento.DocumentElement, True))
        xml.DocumentElement.AppendChild(xml.CreateElement("EstadoFiscal"))
        xml.DocumentElement.AppendChild(xml.CreateElement("Tracking"))
        xml.DocumentElement.AppendChild(xml.CreateElement("RespuestasComerciales"))
        Return New Registro(xml)
    End Function

    ''' <summary>The text of the element hijo inside the element padre of the document ("" when absent).</summary>
    Friend Function Dato(ByVal padre As String, ByVal hijo As String) As String
        Dim n As XmlNode = Xml.SelectSingleNode("/Registro/Contenido//*[local-name()='" & padre & "']/*[local-name()='" & hijo & "']")
        Return If(n Is Nothing, "", n.InnerText.Trim())
    End Function

    Friend Function Nodos(ByVal nombre As String) As XmlNodeList
        Return Xml.SelectNodes("/Registro/Contenido//*[local-name()='" & nombre & "']")
    End Function

    Friend Shared Function Hijo(ByVal nodo As XmlNode, ByVal nombre As String) As String
        Dim n As XmlNode = nodo.SelectSingleNode("*[local-name()='" & nombre & "']")
        Return If(n Is Nothing, "", n.InnerText.Trim())
    End Function

    Friend Shared Function Monto(ByVal texto As String) As Decimal
        Dim valor As Decimal
        Decimal.TryParse(texto, NumberStyles.Number, CultureInfo.InvariantCulture, valor)
        Return valor
    End Function

    Friend ReadOnly Property Tipo As Integer
        Get
            Return CInt(Monto(Dato("IdDoc", "TipoDTE")))
        End Get
    End Property

    Friend ReadOnly Property Folio As Long
        Get
            Return CLng(Monto(Dato("IdDoc", "Folio")))
        End Get
    End Property

    Friend ReadOnly Property RUTEmisor As String
        Get
            Return Dato("Emisor", "RUTEmisor").ToUpperInvariant()
        End Get
    End Property

    Friend ReadOnly Property RznSoc As String
        Get
            Dim razon As String = Dato("Emisor", "RznSoc")
            Return If(razon <> "", razon, Dato("Emisor", "RznSocEmisor"))
        End Get
    End Property

    Friend ReadOnly Property RUTRecep As String
        Get
            Return Dato("Receptor", "RUTRecep").ToUpperInvariant()
        End Get
    End Property

    Friend Property EstadoFiscal As String
        Get
            Return Xml.DocumentElement("EstadoFiscal").InnerText
        End Get
        Set(ByVal value As String)
            Xml.DocumentElement("EstadoFiscal").InnerText = value
        End Set
    End Property

    Friend ReadOnly Property Tracking As XmlElement
        Get
            Return Xml.DocumentElement("Tracking")
        End Get
    End Property

    Friend ReadOnly Property Respuestas As XmlElement
        Get
            Return Xml.DocumentElement("RespuestasComerciales")
        End Get
    End Property

    Friend ReadOnly Property TED As XmlElement
        Get
            Return Xml.DocumentElement("TED")
        End Get
    End Property

    ''' <summary>Adds a tracking event (Fecha, Codigo, Estado, Descripcion).</summary>
    Friend Sub Evento(ByVal codigo As String, ByVal estado As String, ByVal descripcion As String)
        Dim e As XmlElement = CType(Tracking.AppendChild(Xml.CreateElement("EstadoTrack")), XmlElement)
        e.AppendChild(Xml.CreateElement("Fecha")).InnerText = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        e.AppendChild(Xml.CreateElement("Codigo")).InnerText = codigo
        e.AppendChild(Xml.CreateElement("Estado")).InnerText = estado
        e.AppendChild(Xml.CreateElement("Descripcion")).InnerText = descripcion
    End Sub
End Class

Friend NotInheritable Class Almacen
    Private Shared ReadOnly Candado As New Object()

    Private Sub New()
    End Sub

    ''' <summary>The store's folder for the environment, or Nothing when the setting is missing.</summary>
    Friend Shared Function Carpeta(ByVal ambiente As Ambiente) As String
        Dim raiz As String = ConfigurationManager.AppSettings("DTEBoxCliente.Store")
        If String.IsNullOrEmpty(raiz) Then Return Nothing
        If Not Path.IsPathRooted(raiz) Then raiz = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, raiz)
        Dim carpetaAmbiente As String = Path.Combine(raiz, If(ambiente = Ambiente.Produccion, "produccion", "certificacion"))
        Directory.CreateDirectory(carpetaAmbiente)
        Return carpetaAmbiente
    End Function

    Private Shared Function Archivo(ByVal carpeta As String, ByVal rut As String, ByVal tipo As Integer, ByVal folio As Long) As String
        Return Path.Combine(carpeta, (If(rut, "").Trim().ToUpperInvariant() & "_" & tipo & "_" & folio & ".xml"))
    End Function

    ''' <summary>
    ''' Stores the record under the next folio for its issuer and type (one more than the highest stored), which
    ''' it writes into the document and returns. The file is created only if absent, so two requests never share a folio.
    ''' </summary>
    Friend Shared Function Guardar(ByVal carpeta As String, ByVal registro As Registro, ByVal alAsignar As Action(Of Long)) As Long
        Dim rut As String = registro.RUTEmisor
        Dim tipo As Integer = registro.Tipo
        SyncLock Candado
            Dim folio As Long = 0
            For Each f As String In Directory.GetFiles(carpeta, rut & "_" & tipo & "_*.xml")
                Dim n As Long
                If Long.TryParse(Path.GetFileNameWithoutExtension(f).Substring(rut.Length + tipo.ToString().Length + 2), n) Then folio = Math.Max(folio, n)
            Next
            Do
                folio += 1
                Try
                    Using fs As New FileStream(Archivo(carpeta, rut, tipo, folio), FileMode.CreateNew)
                        alAsignar(folio)
                        registro.Xml.Save(fs)
                    End Using
                    registro.Ruta = Archivo(carpeta, rut, tipo, folio)
                    Return folio
                Catch ex As IOException When File.Exists(Archivo(carpeta, rut, tipo, folio))
                End Try
            Loop
        End SyncLock
    End Function

    Friend Shared Function Abrir(ByVal carpeta As String, ByVal rut As String, ByVal tipo As Integer, ByVal folio As Long) As Registro
        Dim ruta As String = Archivo(carpeta, rut, tipo, folio)
        If Not File.Exists(ruta) Then Return Nothing
        Return Leer(ruta)
    End Function

    Friend Shared Function Todos(ByVal carpeta As String) As List(Of Registro)
        Return Directory.GetFiles(carpeta, "*.xml").Select(AddressOf Leer).ToList()
    End Function

    Private Shared Function Leer(ByVal ruta As String) As Registro
        Dim xml As New XmlDocument()
        SyncLock Candado
            xml.Load(ruta)
        End SyncLock
        Return New Registro(xml) With {.Ruta = ruta}
    End Function

    Friend Shared Sub Actualizar(ByVal registro As Registro)
        SyncLock Candado
            registro.Xml.Save(registro.Ruta)
        End SyncLock
    End Sub
End Class
