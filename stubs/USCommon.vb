' Stand-in for USCommon, the maker's common library, which is not to be had here.
' Only the members the plug-in calls: settings kept in the registry, and combo items.

Namespace USCommon

    Public Class clsUSCommon
        ' One key for the host program; the caller's section path goes below it.
        Const sRegRoot As String = "Software\ExtensionHost\"
        Dim _Hive As RegistryKey

        ''' <summary>
        ''' True keeps the settings per user (HKEY_CURRENT_USER), False for the machine.
        ''' </summary>
        Public Sub New(ByVal bCurrentUser As Boolean)
            _Hive = If(bCurrentUser, Registry.CurrentUser, Registry.LocalMachine)
        End Sub

        ''' <summary>
        ''' The stored text of the value Key under Section, or Default as text when there is none.
        ''' </summary>
        Public Function GetReg(ByVal Section As String, ByVal Key As String, ByVal [Default] As String) As String
            Using oKey As RegistryKey = _Hive.OpenSubKey(sRegRoot & Section)
                If oKey Is Nothing Then Return [Default]
                Return CStr(oKey.GetValue(Key, [Default]))
            End Using
        End Function

        Public Sub SaveReg(ByVal Section As String, ByVal Key As String, ByVal Value As String)
            Using oKey As RegistryKey = _Hive.CreateSubKey(sRegRoot & Section)
                oKey.SetValue(Key, If(Value, ""))
            End Using
        End Sub

        ''' <summary>
        ''' Clears the combo and adds one ComboItem per record: id and value from the id field, name
        ''' from the name field. The value field and the last argument are blank at every call.
        ''' </summary>
        Public Sub LoadComboItems(ByVal oCombo As ComboBox, ByVal Rs As ADODB.Recordset, ByVal sIDField As String, ByVal sNameField As String, ByVal sValueField As String, ByVal sUnused As String)
            oCombo.Items.Clear()
            While Not Rs.EOF
                Dim cItem As New ComboItem
                cItem.id = Rs.Fields(sIDField).Value.ToString
                cItem.name = Rs.Fields(sNameField).Value.ToString
                cItem.value = cItem.id
                oCombo.Items.Add(cItem)
                Rs.MoveNext()
            End While
        End Sub
    End Class

    Public Class ComboItem
        Public id As String
        Public name As String
        Public value As String

        Public Overrides Function ToString() As String
            Return name
        End Function
    End Class

    Public Class Crypting
    End Class

End Namespace
