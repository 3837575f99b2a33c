Imports System.Configuration
Imports Cylaza.Sysatro.CAS.Domain
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>
    ''' Reads and stores the supplier evaluation bands in PostgreSQL (schema in Database/StoreSupplyerEvalParameters.sql).
    ''' </summary>
    Public Class PharmacyStoreBLL

        ''' <summary>
        ''' Used only to log a save that PostgreSQL refuses, before returning False.
        ''' </summary>
        Private _genFun As New GenFunction

        ''' <summary>
        ''' Each call opens a new connection from the PharmacyStore connection string, and every
        ''' caller closes it through a Using block.
        ''' </summary>
        Private Shared Function OpenConnection() As NpgsqlConnection
            Dim connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("PharmacyStore").ConnectionString)
            connection.Open()
            Return connection
        End Function

        ''' <summary>
        ''' Every stored band, in the order the bands were saved.
        ''' </summary>
        Public Function LoadSupplyerEvaluationParameters() As DataTable
            Dim dtblPara As New DataTable
            Using connection As NpgsqlConnection = OpenConnection()
                ' The quoted aliases keep the column names upper case, because PostgreSQL folds
                ' unquoted names to lower case. The insert in SaveSupplyerEvaluationParameters
                ' never writes VMN_SLNO, so ordering by it returns the bands in the order they
                ' were saved, not by type or value. An empty table gives a DataTable with these
                ' four columns and no rows.
                Using adapter As New NpgsqlDataAdapter("SELECT VMC_TYPE AS ""VMC_TYPE"", VMN_RANGEFROM AS ""VMN_RANGEFROM"", VMN_RANGETO AS ""VMN_RANGETO"", VMN_WEIGHTAGE AS ""VMN_WEIGHTAGE"" FROM STORE_SUPPLYER_EVAL_PARAMETERS ORDER BY VMN_SLNO", connection)
                    adapter.Fill(dtblPara)
                End Using
            End Using
            Return dtblPara
        End Function

        ''' <summary>
        ''' Replaces the stored bands with the given ones, in list order, in one transaction.
        ''' Returns False, with nothing changed, when the database refuses a value.
        ''' </summary>
        Public Function SaveSupplyerEvaluationParameters(ByVal lstPara As List(Of StoreSupplyerEvalParametersMaster)) As Boolean
            Using connection As NpgsqlConnection = OpenConnection()
                ' The delete and every insert share this transaction, so a refused value also
                ' undoes the delete and the old bands stay stored.
                Using transaction As NpgsqlTransaction = connection.BeginTransaction()
                    Try
                        ' Every stored band is removed before the list is written. An empty list
                        ' therefore leaves the table empty once the transaction commits.
                        Using delete As New NpgsqlCommand("DELETE FROM STORE_SUPPLYER_EVAL_PARAMETERS", connection, transaction)
                            delete.ExecuteNonQuery()
                        End Using
                        For Each para As StoreSupplyerEvalParametersMaster In lstPara
                            ' The page's text arrives unconverted, and PostgreSQL does the cast. A
                            ' box left empty sends "", which cannot be cast to INTEGER. The
                            ' resulting PostgresException is caught below.
                            Using insert As New NpgsqlCommand("INSERT INTO STORE_SUPPLYER_EVAL_PARAMETERS (VMC_TYPE, VMN_RANGEFROM, VMN_RANGETO, VMN_WEIGHTAGE) VALUES (@type, CAST(@fromVal AS INTEGER), CAST(@toVal AS INTEGER), CAST(@weitageVal AS INTEGER))", connection, transaction)
                                insert.Parameters.AddWithValue("type", para.Type)
                                insert.Parameters.AddWithValue("fromVal", para.FromVal)
                                insert.Parameters.AddWithValue("toVal", para.ToVal)
                                insert.Parameters.AddWithValue("weitageVal", para.WeitageVal)
                                insert.ExecuteNonQuery()
                            End Using
                        Next
                        transaction.Commit()
                        Return True
                    Catch ex As PostgresException
                        transaction.Rollback()
                        _genFun.AddToLogFile("Method : SaveSupplyerEvaluationParameters , Exception: " + ex.Message, ex, "", "")
                        Return False
                    End Try
                End Using
            End Using
        End Function
    End Class
End Namespace
