' Maps a setup XML document for serialization: an AxisVMAppsSetup root holds SetupVersion
' elements, each with a version, download link and repeated App entries giving a module's file and
' four-part version.
Imports System.Xml.Serialization

<Serializable()>
<XmlRoot("AxisVMAppsSetup")>
Public Class AxisVMAppsSetupXML
    <XmlElement("SetupVersion")>
    Public Property SetupVersion As List(Of SetupVersionXML)
End Class

Public Class SetupVersionXML
    Public Property AxisVMVersion As Integer
    Public Property Downloadlink As String
    <XmlElement("App")>
    Public Apps As List(Of AppsXML)
End Class

Public Class AppsXML
    ''' <summary>
    ''' Modul is read from an attribute, and the remaining properties map to child elements.
    ''' </summary>
    <XmlAttribute("Modul")>
    Public Property Modul As String
    Public Property FileName As String
    Public Property FullName As String
    Public Property Version As Integer
    Public Property Subversion As Integer
    Public Property Release As Integer
    Public Property Build As Integer
End Class
