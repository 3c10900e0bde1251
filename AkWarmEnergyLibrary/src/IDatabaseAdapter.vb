Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' The IDatabaseAdapter interface requires any consuming class to expose standard methods that implement the needed adapter.Update() functionality.
''' </summary>
Public Interface IDatabaseAdapter

    ''' <summary>
    ''' Standard interface to an IDbDataAdapter.Update() method
    ''' </summary>
    ''' <param name="SqlString">SqlString or the name of the Stored Procedure to be executed</param>
    ''' <returns>Number of rows affected</returns>
    Function ExecuteNonQuery(ByVal SqlString As String) As Integer

    ''' <param name="SqlString">SqlString or the name of the Stored Procedure to be executed</param>
    ''' <returns>The first column of the first row in the result set, or a reference if more than one column, any other columns or rows are ignored</returns>
    Function ExecuteScalar(ByVal SqlString As String) As Object

    ''' <summary>
    ''' Standard interface to an IDbDataAdapter.Fill(DataSet, TargetTableName) method
    ''' </summary>
    ''' <param name="SqlString">SqlString or the name of the Stored Procedure to be executed</param>
    ''' <param name="TargetTableName">Name to assign to the table within the DataSet object</param>
    ''' <returns>the DataSet object that was filled</returns>
    ''' <remarks>This method will create a new DataSet object</remarks>
    Function GetDataset(ByVal SqlString As String, ByVal TargetTableName As String) As DataSet

    ''' <summary>
    ''' Standard interface to an IDbDataAdapter.Fill(DataSet, TargetTableName) method
    ''' </summary>
    ''' <param name="SqlString">SqlString or the name of the Stored Procedure to be executed</param>
    ''' <param name="TargetTableName">Name to assign to the table within the DataSet object</param>
    ''' <returns>the DataSet object that was filled</returns>
    ''' <remarks>The supplied DataSet is updated in place and returned by the method</remarks>
    Function FillDataset(ByVal DataSetToFill As DataSet, ByVal SqlString As String, ByVal TargetTableName As String) As DataSet


End Interface
