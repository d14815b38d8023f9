' Options form for pricing rounding, per-custom-list price overrides and licence details.
' LoadLicenceDetails fills the licence fields and sets IsCurrent and sVersion, which
' licence_version_Click later reads to offer a download. Choosing a custom list number and
' pressing btnLoad fills matrix_custom_value, whose selection switches between the standard price
' controls and the dgvOverride grid. The grid is read from and written to the registry under the
' profile's "Pricing" section, and both directions build their keys the same way.
Imports USCommon
Imports USDBTransfer

Public Class frmOptions

    ''' <summary>
    ''' Rounding choices for the rounding combo, with values 0 to 3; rounding_SelectedIndexChanged
    ''' treats value 0 as "no rounding".
    ''' </summary>
    Public ComboItemList() As String = {"rounding;0|Do Not Round|0,1|Round up to the next|1,2|Round down to the next|2,3|Round to the nearest|3"}

    Private Sub rounding_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rounding.SelectedIndexChanged
        Try
            ' The cents field only matters when some rounding is chosen. Any exception, such as no
            ' selected item, is swallowed and leaves visibility unchanged.
            If rounding.SelectedItem.value = 0 Then
                labcents.Visible = False
                rounding_cents.Visible = False
            Else
                labcents.Visible = True
                rounding_cents.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Set only by LoadLicenceDetails and read by licence_version_Click to decide whether clicking
    ''' the version label opens a download.
    ''' </summary>
    Dim IsCurrent As Boolean = True
    ''' <summary>
    ''' Holds the latest version text, set only when the installed build is older.
    ''' </summary>
    Dim sVersion As String = "0.0.0.0"

    Public Function LoadLicenceDetails() As Boolean
        Try
            Dim clsExtension As New clsUnicartExtension
            Dim sHardwareKey As String = clsExtension.getHardwareID()
            ' The hardware key identifies this machine in the licence lookup and is also shown in
            ' licence_machine for licence requests.
            clsExtension = clsExtension.GetLicencesDetails(sHardwareKey, "myobpricingmatrix")

            licence_customer_name.Text = clsExtension.customer
            licence_expiry_date.Text = clsExtension.expiry_date

            Dim ExecutingAssemblyLocation As String = System.Reflection.Assembly.GetExecutingAssembly().Location
            Dim versionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(ExecutingAssemblyLocation)
            Dim objVersion As USDBTransfer.Version = New USDBTransfer.Version()
            Dim latestVersion As USDBTransfer.Version.VersionDef = objVersion.GetLatestVersion("myobpricingmatrix", "extensions")

            With versionInfo
                If .FileMajorPart < latestVersion.Major Then
                    IsCurrent = False
                ElseIf (.FileMinorPart < latestVersion.Minor) And (.FileMajorPart <= latestVersion.Major) Then
                    IsCurrent = False
                ElseIf (.FileBuildPart < latestVersion.Build) And (.FileMinorPart <= latestVersion.Minor) And (.FileMajorPart <= latestVersion.Major) Then
                    IsCurrent = False
                ElseIf (.FilePrivatePart < latestVersion.Revision) And (.FileMinorPart <= latestVersion.Minor) And (.FileMajorPart <= latestVersion.Major) And (.FileBuildPart <= latestVersion.Build) Then
                    IsCurrent = False
                End If
            End With

            If IsCurrent Then
                licence_version.Text = versionInfo.FileVersion
                licence_version.ForeColor = Color.Black
                IsCurrent = True
            Else
                ' Rebuilt as dotted text so the label can show it and licence_version_Click can
                ' turn it into a file name.
                sVersion = latestVersion.Major & "." & latestVersion.Minor & "." & latestVersion.Build & "." & latestVersion.Revision
                licence_version.Text = versionInfo.FileVersion & " - There is a new version (" & sVersion & ") available"
                licence_version.ForeColor = Color.Blue
            End If

            licence_status.Text = clsExtension.GetStatus

            licence_machine.Text = sHardwareKey

            ' The comparison ignores case, so any capitalisation of the status text hides the
            ' request button.
            If licence_status.Text.ToUpper = "LICENCED" Then
                'hide the request licence button
                btnRequestLicence.Visible = False
            End If
            ' True means every field was filled. Any failure returns False, possibly with some
            ' fields already set.
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function


    Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Try
            ' Only numeric selections are loaded; CInt turns the list number into the whole number
            ' used in the query.
            If IsNumeric(matrix_custom_list.SelectedItem.ToString) Then
                Dim Rs As ADODB.Recordset
                Dim CustomRSQuery As String

                Rs = New ADODB.Recordset
                CustomRSQuery = "SELECT CustomListID AS id, CustomListText AS name FROM MYOB.CustomLists WHERE CustomListNumber = '" & CInt(matrix_custom_list.SelectedItem.ToString) & "' ORDER BY CustomListText "
                Rs.Open(CustomRSQuery, CType(MYOBConnection, USDBTransfer.Tables.clsDatabase)._Connection, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockReadOnly)
                ' Waits for the recordset to open, pumping window messages so the form stays
                ' responsive.
                While Rs.State <> ADODB.ObjectStateEnum.adStateOpen
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                End While

                clCommon.LoadComboItems(matrix_custom_value, Rs, "id", "name", "", "")
                Rs.Close()
                ' A "**Default**" entry is put first and selected. Selecting index 0 raises
                ' matrix_custom_value_SelectedIndexChanged, which restores the standard price
                ' controls.
                Dim cItem As New USCommon.ComboItem
                cItem.id = 0
                cItem.name = "**Default**"
                cItem.value = 0
                matrix_custom_value.Items.Insert(0, cItem)
                matrix_custom_value.SelectedIndex = 0
            End If

            PriceLevelAQtyBreak1.Visible = True

        Catch ex As Exception
            MsgBox("Unable to load the custom list values" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub matrix_custom_value_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles matrix_custom_value.SelectedIndexChanged
        Dim ctl As Object
        ' Index 0 is the default entry inserted by btnLoad_Click; any other entry is a custom list
        ' value with its own overrides.
        Select Case matrix_custom_value.SelectedIndex
            Case 0
                dgvOverride.Visible = False
                For Each ctl In tabPricing.Controls
                    If ctl.name.ToString.Substring(0, 5) = "Price" Then ctl.visible = True
                    Try
                        ' Strips the "_override_" prefix from control names. Names shorter than
                        ' ten characters throw inside the Try and are left as they are.
                        If ctl.name.ToString.Substring(0, 10) = "_override_" Then
                            ctl.name = ctl.name.ToString.Replace("_override_", "")
                        End If
                    Catch ex As Exception
                    End Try
                Next
                btnSaveOverride.Visible = False
            Case Else
                dgvOverride.Visible = True
                AddCustomOverrides()
                btnSaveOverride.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Fills six rows, price levels A to F (Chr(65) is "A"), with five quantity breaks each from
    ''' the registry. For example, list value 7, i = 1, n = 3 reads
    ''' "7_override_PriceLevelBQtyBreak3". Val turns a missing or empty entry into 0, so each row
    ''' always has five numbers.
    ''' </summary>
    Private Sub AddCustomOverrides()
        Try
            Dim sValue As String
            Dim i, n As Integer
            dgvOverride.Rows.Clear()
            For i = 0 To 5
                sValue = ""
                For n = 1 To 5
                    If sValue = "" Then
                        sValue = Val(clCommon.GetReg(sProfile & "Pricing", matrix_custom_value.SelectedItem.value.ToString & "_override_PriceLevel" & Chr(i + 65) & "QtyBreak" & n, ""))
                    Else
                        sValue = sValue & "," & Val(clCommon.GetReg(sProfile & "Pricing", matrix_custom_value.SelectedItem.value.ToString & "_override_PriceLevel" & Chr(i + 65) & "QtyBreak" & n, ""))
                    End If
                Next
                ' The comma-joined values are split back so each quantity break fills its own
                ' cell.
                dgvOverride.Rows.Add(sValue.Split(","c))
                dgvOverride.Rows(i).HeaderCell.Value = "Price Level " & Chr(i + 65)
                dgvOverride.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnSaveOverride_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveOverride.Click
        ' Disabling the form blocks further clicks while the values are written.
        Me.Enabled = False
        Try
            Dim i, n As Integer
            For i = 0 To 5
                For n = 0 To 4
                    ' n runs 0 to 4 for the cell index, and n + 1 gives the key numbers 1 to 5
                    ' that AddCustomOverrides reads.
                    clCommon.SaveReg(sProfile & "Pricing", matrix_custom_value.SelectedItem.value.ToString & "_override_PriceLevel" & Chr(i + 65) & "QtyBreak" & n + 1, CStr(dgvOverride.Rows(i).Cells(n).Value))
                Next
            Next
            MsgBox("Overrides Saved")
        Catch ex As Exception
            MsgBox("Unable to save overrides", MsgBoxStyle.Exclamation)
        End Try
        Me.Enabled = True

    End Sub

    Private Sub btnRequestLicence_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRequestLicence.Click
        Try
            ' Builds a mailto address with a subject and a body. %0D%0A encodes line breaks, and
            ' the body carries the hardware key and version so the licence can be issued for this
            ' machine.
            Dim sBody As New System.Text.StringBuilder

            sBody.Append("mailto:sales@vendor.example")
            sBody.Append("?subject=Request Licence for Unicart Extension MYOBPricingMatrix")
            sBody.Append("&body=Hi Sales%0D%0A%0D%0AWe would like to purchase a copy of the MYOBPricingMatrix Unicart extension.%0D%0A%0D%0A" & _
                         "Licence Name: %0D%0A" & _
                         "Hardware Key: " & licence_machine.Text & "%0D%0A" & _
                         "Unicart Version: " & licence_version.Text)
            ' Process.Start hands the mailto address to the system's default mail handler.
            System.Diagnostics.Process.Start(sBody.ToString)

        Catch ex As Exception
            MsgBox("Sorry, I was unable to launch your email client, please email sales@vendor.example to request a licence", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub licence_version_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles licence_version.Click
        If IsCurrent = False Then
            Dim sBody As New System.Text.StringBuilder
            sBody.Append("http://www.vendor.example/updates/extensions/myobpricingmatrix/myobpricingmatrix_" & sVersion.Replace(".", "_") & ".zip")
            System.Diagnostics.Process.Start(sBody.ToString)
        End If
    End Sub
End Class
