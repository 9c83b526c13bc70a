' Plain container of three public string properties, carrying no logic of its own.
Imports System.Runtime.CompilerServices
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Serialization

Public Class Customer

    Public Property result As String
    Public Property data As String
    Public Property Country As String
End Class
