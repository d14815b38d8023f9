Imports MySqlConnector

' Module state and the registry are shared, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

<CollectionDefinition("Host")>
Public Class HostCollection
    Implements ICollectionFixture(Of HostFixture)
End Class

''' <summary>
''' Joins the plug-in as the example host does: an empty registry, custom list 3 of the local
''' MariaDB written by the tests, MYOBConnection set.
''' </summary>
Public Class HostFixture
    Public Connection As ADODB.Connection

    Public Sub New()
        ' test.runsettings points HOME, and so Mono's registry, at a folder of the tests' own.
        Dim sRegistry As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".mono", "registry")
        If sRegistry.StartsWith(Path.GetTempPath()) AndAlso Directory.Exists(sRegistry) Then Directory.Delete(sRegistry, True)
        Dim sConnection As String = If(Environment.GetEnvironmentVariable("MYOB_CONNECTION"), modHost.sDefaultConnection)
        Using oDb As New MySqlConnection(sConnection)
            oDb.Open()
            Using oCommand As New MySqlCommand("DELETE FROM MYOB.CustomLists WHERE CustomListNumber = 3", oDb)
                oCommand.ExecuteNonQuery()
            End Using
            For Each oRow In {(31, "Zulu"), (30, "Alpha"), (40, "Mike")}
                Using oCommand As New MySqlCommand("INSERT INTO MYOB.CustomLists (CustomListID, CustomListText, CustomListNumber) VALUES (@id, @text, 3)", oDb)
                    oCommand.Parameters.AddWithValue("@id", oRow.Item1)
                    oCommand.Parameters.AddWithValue("@text", oRow.Item2)
                    oCommand.ExecuteNonQuery()
                End Using
            Next
        End Using
        Connection = modHost.OpenDatabase(sConnection)
    End Sub
End Class

Module modTestHelpers
    ''' <summary>
    ''' Runs the action and closes the message box that it shows; returns the box's text, "" if none.
    ''' </summary>
    Function ReadMessageBox(ByVal aAction As Action) As String
        Dim sText As String = ""
        Using oTimer As New Timer With {.Interval = 200}
            AddHandler oTimer.Tick,
                Sub()
                    For Each oForm As Form In Application.OpenForms
                        If oForm.GetType.Name = "MessageBoxForm" Then
                            sText = oForm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oForm)
                            oForm.Close()
                            Exit For
                        End If
                    Next
                End Sub
            oTimer.Start()
            aAction()
        End Using
        Return sText
    End Function

    ' A shown options form, joined as the example host joins it.
    Function ShowOptions() As frmOptions
        Dim frm As frmOptions = modHost.CreateOptions()
        frm.Show()
        Return frm
    End Function
End Module
