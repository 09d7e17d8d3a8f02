' Holds database connection settings, and the constructor joins them into one connection string of
' key=value pairs separated by semicolons.
Option Strict On
Option Explicit On


Imports System
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic

<Serializable()> _
Public Class cls_settings_dbase

    Public DBase_HOST As String
    Public DBase_DATABASE_NAME As String
    Public DBase_USER As String
    Public DBase_PASSWORD As String

    ''' <summary>
    ''' Built only once, in the constructor, so changing the four fields later does not update it.
    ''' </summary>
    Public CONNECTION_STRING As String


    Public Sub New(ByVal in_DBase_HOST As String, ByVal in_DBase_DATABASE_NAME As String, ByVal in_DBase_USER As String, ByVal in_DBase_PASSWORD As String)


        Me.DBase_HOST = in_DBase_HOST
        Me.DBase_DATABASE_NAME = in_DBase_DATABASE_NAME
        Me.DBase_USER = in_DBase_USER
        Me.DBase_PASSWORD = in_DBase_PASSWORD

        Me.CONNECTION_STRING = ""
        ' Values go in verbatim with no quoting, so each must be free of semicolons to keep the
        ' pairs intact. Host srv, database db, user u and password p give
        ' "server=srv;database=db;uid=u;pwd=p;timeout=5;".
        Me.CONNECTION_STRING = "server="
        Me.CONNECTION_STRING += Me.DBase_HOST
        Me.CONNECTION_STRING += ";database="
        Me.CONNECTION_STRING += Me.DBase_DATABASE_NAME
        Me.CONNECTION_STRING += ";uid="
        Me.CONNECTION_STRING += Me.DBase_USER
        Me.CONNECTION_STRING += ";pwd="
        Me.CONNECTION_STRING += Me.DBase_PASSWORD
        Me.CONNECTION_STRING += ";timeout="
        Me.CONNECTION_STRING += "5"
        Me.CONNECTION_STRING += ";"


    End Sub

End Class
