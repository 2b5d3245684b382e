Imports System.Data.SqlClient

Namespace Global.ObredexCommon

    ''' <summary>
    ''' The session of the ERP: the host program fills these at login, and the controls read them.
    ''' </summary>
    Public Module Islemler
        ''' <summary>Its Connection carries the company database's connection string.</summary>
        Public Command As New SqlCommand("", New SqlConnection())
        ''' <summary>Company database name, written before ".." in the SQL text.</summary>
        Public SirketName As String = ""
        ''' <summary>Folder of the saved grid layouts.</summary>
        Public LayoutPath As String = ""
        Public KulKod As String = ""
        Public KulInfo As New Kullanici
        ''' <summary>Users, with the columns KULKOD and KULADI.</summary>
        Public DtKullanicilar As New DataTable
        Public ApplicationName As String = ""
        Public HaneBoy As New HaneBoylari

        ''' <summary>The logged-in user's record.</summary>
        Public Class Kullanici
            Public KULADMIN As Integer
            Public KULYETKIKOD As String = ""
        End Class

        ''' <summary>Decimal digits shown for each kind of number.</summary>
        Public Class HaneBoylari
            Public Tutar As Integer = 2
            Public Miktar As Integer = 2
            Public Fiyat As Integer = 2
            Public DovizFiyat As Integer = 4
            Public DovizTutar As Integer = 2
        End Class
    End Module

End Namespace
