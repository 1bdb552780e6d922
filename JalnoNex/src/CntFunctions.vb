' Keeps three independent named stores in one serializable object: images, text read from files,
' and strings given directly. Each store is a pair of parallel ArrayLists, where a name and its
' object share an index. Adding appends to both lists of a pair, and each Get looks up the name's
' index to fetch the object at that same position. CntMaker writes the whole object with
' BinaryFormatter and reads it back through CntBinder; a SerializationException while reading
' yields an empty CntFunctions.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization
Imports System.IO

<Serializable()> _
Public Class CntFunctions
    ''' <summary>
    ''' The name lists are private but are serialized with the rest of the object. Both lists of a
    ''' pair must stay the same length, or names and objects fall out of step.
    ''' </summary>
    Dim Array_i_Names As New ArrayList
    Dim Array_s_Names As New ArrayList
    Dim Array_d_Names As New ArrayList

    Public Array_i_Objects As New ArrayList
    Public Array_s_Objects As New ArrayList
    Public Array_d_Objects As New ArrayList

    ''' <summary>
    ''' Appends without checking for an existing name. Lookups use IndexOf, which returns the first
    ''' match, so a later image under the same name can never be fetched by name.
    ''' </summary>
    Public Sub AddImagen(ByVal nombre As String, ByVal imagen As Bitmap)
        Array_i_Names.Add(nombre)
        Array_i_Objects.Add(imagen)
    End Sub

    Public Function GetImagen(ByVal nombre As String) As Bitmap
        ' An unknown name gives index -1, and Item(-1) raises an ArgumentOutOfRangeException.
        ' GetFile and GetStr instead return an empty string.
        Dim index As Integer = Array_i_Names.IndexOf(nombre)
        Return Array_i_Objects.Item(index)
    End Function

    ''' <summary>
    ''' Stores the whole text of file f under name n; if f does not exist, nothing is added. The
    ''' system default code page is used unless a byte order mark names another encoding.
    ''' </summary>
    Public Sub SaveFile(ByVal n As String, ByVal f As String)
        If My.Computer.FileSystem.FileExists(f) Then
            Dim lector As StreamReader
            Dim str As String
            lector = New StreamReader(f, System.Text.Encoding.Default, True)
            str = lector.ReadToEnd
            Array_s_Names.Add(n)
            Array_s_Objects.Add(str)
            lector.Close() '   cerramos el “lector”
        End If
    End Sub

    Public Function GetFile(ByVal n As String) As String
        Dim index As Integer = Array_s_Names.IndexOf(n)
        If index <> -1 Then
            Return Array_s_Objects.Item(index)
        Else
            Return ""
        End If
    End Function

    Public Sub SaveStr(ByVal nombre As String, ByVal str As String)
        Array_d_Names.Add(nombre)
        Array_d_Objects.Add(str)
    End Sub

    Public Function GetStr(ByVal nombre As String) As String
        Dim index As Integer = Array_d_Names.IndexOf(nombre)
        If index <> -1 Then
            Return Array_d_Objects.Item(index)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' id 1 lists image names, 2 file names and 3 string names; any other id leaves aux empty, so
    ''' the result is an empty array.
    ''' </summary>
    Public Function GetAllNames(ByVal id As Integer) As String()
        Dim aux As New ArrayList
        If id = 1 Then
            aux = Array_i_Names
        ElseIf id = 2 Then
            aux = Array_s_Names
        ElseIf id = 3 Then
            aux = Array_d_Names
        End If
        Dim i As Integer = 0
        ' The bound is the upper index, so Count - 1 gives one slot per name: 3 names give
        ' 3 slots.
        Dim nombres As String() = New String(aux.Count - 1) {}
        GetAllNames = nombres
        While i < aux.Count
            nombres(i) = aux.Item(i).ToString
            i = i + 1
        End While
    End Function

End Class

Friend Class CntBinder
    Inherits SerializationBinder

    ''' <summary>
    ''' Matches on the full type name alone; any name not in the list makes deserialization fail
    ''' with a SerializationException.
    ''' </summary>
    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        Dim permitidos As Type() = {GetType(CntFunctions), GetType(ArrayList), GetType(Bitmap), GetType(String), GetType(Object())}
        For Each t As Type In permitidos
            If t.FullName = typeName Then Return t
        Next
        Throw New SerializationException(typeName)
    End Function
End Class

Module CntMaker

    Friend Sub Serialize(ByVal strPath As String, ByVal myProps As CntFunctions)
        ' Create truncates an existing file, so a shorter payload over a longer file leaves no
        ' old trailing bytes.
        Dim mystream As New System.IO.FileStream(strPath, IO.FileMode.Create)

        Dim bin As BinaryFormatter = New BinaryFormatter
        'serialize our properties
        Try
            bin.Serialize(mystream, myProps)
        Catch ex As SerializationException
            MessageBox.Show(ex.StackTrace, ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            mystream.Close()
        End Try
    End Sub

    Friend Function Deserialize(ByVal strPath As String) As CntFunctions
        ' Open throws before the Try when the file is missing, so that case reaches the caller
        ' rather than the empty-object fallback.
        Dim mystream As New System.IO.FileStream(strPath, IO.FileMode.Open)
        Dim mysavedProps As New CntFunctions
        Try
            'deserialize our properties
            Dim bin As New BinaryFormatter
            bin.Binder = New CntBinder
            mysavedProps = bin.Deserialize(mystream)
            Return mysavedProps
        Catch ex As SerializationException
            Return mysavedProps
        Finally
            mystream.Close()
        End Try
    End Function

End Module
