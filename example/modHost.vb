' Example host: does the part of the host program that loads this plug-in, and no more. It opens
' the MYOB database, shows frmOptions with its settings bound to the registry, and prints what
' LoadOptions reads once the form is closed.
Public Module modHost

    ' The local MariaDB and the user that stubs/myob.sql makes; the first argument replaces it.
    Public Const sDefaultConnection As String = "Server=localhost;Database=MYOB;User ID=myob;Password=myob"

    Sub Main(ByVal args As String())
        Dim clMYOBConnection As ADODB.Connection = OpenDatabase(If(args.Length > 0, args(0), sDefaultConnection))
        Dim frm As frmOptions = CreateOptions()
        frm.LoadLicenceDetails()
        Application.Run(frm)
        modMYOBPricing.LoadOptions(clMYOBConnection)
        PrintOptions()
    End Sub

    Public Function OpenDatabase(ByVal sConnection As String) As ADODB.Connection
        Dim clMYOBConnection As New ADODB.Connection
        clMYOBConnection.Open(sConnection)
        USDBTransfer.MYOBConnection = New USDBTransfer.Tables.clsDatabase With {._Connection = clMYOBConnection}
        Return clMYOBConnection
    End Function

    ''' <summary>
    ''' Creates frmOptions, fills the combos of its ComboItemList and loads each TextBox and ComboBox
    ''' of each tab page from the registry section sProfile &amp; page text; they are saved on close.
    ''' </summary>
    Public Function CreateOptions() As frmOptions
        Dim frm As New frmOptions
        For Each sList As String In frm.ComboItemList
            Dim aList As String() = sList.Split(";"c)
            Dim oCombo As ComboBox = frm.Controls.Find(aList(0), True)(0)
            For Each sItem As String In aList(1).Split(","c)
                Dim aItem As String() = sItem.Split("|"c)
                oCombo.Items.Add(New USCommon.ComboItem With {.id = aItem(0), .name = aItem(1), .value = aItem(2)})
            Next
        Next
        For Each oPage As TabPage In frm.tabMYOBPricing.TabPages
            For Each ctl As Control In oPage.Controls
                Dim sValue As String = clCommon.GetReg(sProfile & oPage.Text, ctl.Name, Nothing)
                If TypeOf ctl Is TextBox Then
                    If sValue IsNot Nothing Then ctl.Text = sValue
                ElseIf TypeOf ctl Is ComboBox Then
                    ' A combo with no stored match gets its first item.
                    Dim oCombo As ComboBox = ctl
                    Dim iIndex As Integer = 0
                    For i As Integer = 0 To oCombo.Items.Count - 1
                        If sValue IsNot Nothing AndAlso ItemValue(oCombo.Items(i)) = sValue Then iIndex = i
                    Next
                    If oCombo.Items.Count > 0 Then oCombo.SelectedIndex = iIndex
                End If
            Next
        Next
        AddHandler frm.FormClosed, Sub() SaveOptions(frm)
        Return frm
    End Function

    Public Sub SaveOptions(ByVal frm As frmOptions)
        For Each oPage As TabPage In frm.tabMYOBPricing.TabPages
            For Each ctl As Control In oPage.Controls
                If TypeOf ctl Is TextBox Then
                    clCommon.SaveReg(sProfile & oPage.Text, ctl.Name, ctl.Text)
                ElseIf TypeOf ctl Is ComboBox Then
                    clCommon.SaveReg(sProfile & oPage.Text, ctl.Name, ItemValue(CType(ctl, ComboBox).SelectedItem))
                End If
            Next
        Next
    End Sub

    ' A ComboItem is kept as its value, other items as their text.
    Function ItemValue(ByVal oItem As Object) As String
        If TypeOf oItem Is USCommon.ComboItem Then Return oItem.value
        Return If(oItem Is Nothing, "", oItem.ToString)
    End Function

    Sub PrintOptions()
        Console.WriteLine("Profile: " & PROFILE_ID & " (" & sProfile & ")")
        Console.WriteLine("Pricing rates: " & _PricingRates & ", based on: " & _RatesBasedOn & ", custom list: " & _MatrixCustomListID)
        PrintMatrix("", Function(iLevel, iBreak) _PricingMatrix(iLevel, iBreak))
        For iID As Integer = 0 To UBound(_CustomMatrix, 1)
            ' Entries without overrides stay empty.
            Dim iEntry As Integer = iID
            If _CustomMatrix(iEntry, 5, 5) IsNot Nothing Then PrintMatrix("Entry " & iEntry & " ", Function(iLevel, iBreak) _CustomMatrix(iEntry, iLevel, iBreak))
        Next
    End Sub

    Sub PrintMatrix(ByVal sTitle As String, ByVal fCell As Func(Of Integer, Integer, Object))
        For iLevel As Integer = 1 To 6
            Dim aRow(4) As String
            For iBreak As Integer = 1 To 5
                aRow(iBreak - 1) = CStr(fCell(iLevel, iBreak))
            Next
            Console.WriteLine(sTitle & "Price Level " & Chr(64 + iLevel) & ": " & String.Join(", ", aRow))
        Next
    End Sub

End Module
