''' <summary>
''' Stand-in for the program's hidden string table, which this source does not carry. It holds no
''' table and decodes nothing: each id is handed back as its own text, so the window shows numbers.
''' </summary>
Public Module StringResolver

  ''' <summary>
  ''' Get the text of a string id
  ''' </summary>
  ''' <param name="p_iId">String id</param>
  ''' <returns>The id as text</returns>
  Public Function GetString(p_iId As Integer) As String
    Return p_iId.ToString()
  End Function

End Module
