' Exposes a WCF service whose Get operation reads calendar data from SQL Server and returns it
' wrapped in a serializable AlertData object. Get builds a SqlConnection from
' objLicenseAndFearturs.ConnString and runs a fixed query through a SqlDataAdapter. The adapter
' fills the table that AlertData's constructor creates. DoWork has no body.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Data.SqlClient

Imports Common
Imports System.Data
<ServiceContract()>
Public Interface IGalreniaService

    <OperationContract()>
    Sub DoWork()

    <OperationContract()>
    Function [Get]() As AlertData


    <DataContract()>
    Class AlertData
        Private _AlertTable As DataTable




        <DataMember()>
        Public Property AlertTable() As DataTable
            Get
                Return _AlertTable
            End Get
            Set(ByVal value As DataTable)
                _AlertTable = value
            End Set
        End Property


        Public Sub New()

            ' The constructor creates an empty table named "AlertData", so Fill in Get always has
            ' a non-null target.
            AlertTable = New DataTable("AlertData")

        End Sub



    End Class

End Interface

Public Class GalreniaService
    Implements IGalreniaService

    Public Sub new()


    End Sub


    Public Sub DoWork() Implements IGalreniaService.DoWork


    End Sub


    Public Function [Get]() As IGalreniaService.AlertData Implements IGalreniaService.Get


        Dim strconn As String = objLicenseAndFearturs.ConnString

        Using connection As New SqlConnection(strconn)

            ' The query returns at most one calendar row, because it uses top 1. Database
            ' functions turn user codes, category codes and status codes into display text, and
            ' AlertPartyEmail is always the constant '0'.
            Using command As New SqlCommand("	SELECT top 1   [dbo].[GetPartyName_byUserCode](_HK_Calender.SendFrom) as SendFromName,     TEMSubject, TEMNote, TEMAllDay, TEMDate, 
                         TEMStart, TEMEnd, SendTo, 							
	 [dbo].[Get_Desc_by_Desc_Category]('TEM-Category-Desc',TEMCategoryCode) as TEMCategoryDesc ,
	  [dbo].[Get_Desc_by_Desc_Category]('TEM-Status-Desc',TEMStatus)  as TEMStatusDesc,[dbo].[GetUserName](LastUpdatedBy) as LastUpdatedByName ,
	[dbo].[CreateTimeLeftDesc](DATEDIFF(MINUTE, getdate(),[TEMStart]),TEMSubject,TEMCategoryCode,TEMStatus) as myTimedesc , '0' as AlertPartyEmail
	, [dbo].[GetCaseContractName](_HK_Calender.RelatedCode , _HK_Calender.RelatedCategoryCode) as RelatedName
     
  FROM [dbo].[_HK_Calender]")


                Using dataAdapter As New SqlDataAdapter()
                    command.Connection = connection
                    dataAdapter.SelectCommand = command


                    Using dataTable As New DataTable

                        Dim sd As New IGalreniaService.AlertData


                        ' Fill opens and closes the closed connection by itself and builds columns
                        ' from the query's result schema. If the query finds no rows, the table is
                        ' left empty.
                        dataAdapter.Fill(sd.AlertTable)
                        ' Returning inside the Using blocks still disposes the adapter, the
                        ' command and the connection.
                        Return sd

                    End Using

                End Using
            End Using
        End Using

    End Function
End Class
