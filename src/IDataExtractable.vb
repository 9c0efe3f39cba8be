''' <summary>
''' データ抽出するテーブルオブジェクトが実装します。
''' </summary>
Public Interface IDataExtractable
    ''' <summary>
    ''' Implementers return a list of models for the extraction described by the arguments.
    ''' </summary>
    Function Extract(ByVal e As DataExtractEventArgs) As List(Of Common.Model)
End Interface
