' Loads pricing settings for the current profile from the registry into public module state. This
' state is the rate mode, the rate basis, a default price matrix of six levels by five quantity
' breaks, and one override matrix per custom list entry. LoadOptions reads the registry values
' first. It then uses the supplied ADODB connection to query MYOB.CustomLists, which sizes the
' custom matrix and fills it per entry. Callers read the public fields once LoadOptions returns
' True.
Imports System.Runtime.InteropServices.Marshal
Imports ADODB
Imports USCommon

Module modMYOBPricing

    Public clCommon As New clsUSCommon(True)
    Public clEncryption As New Crypting
    Public _PricingRates As String
    Public _RatesBasedOn As String
    Public _MatrixCustomListID As String
    ''' <summary>
    ''' Indexed 1 to 6 for price levels A to F (from Chr(64 + level)) and 1 to 5 for quantity
    ''' breaks, so index 0 stays unused.
    ''' </summary>
    Public _PricingMatrix(6, 5) As Double
    ''' <summary>
    ''' The first index is a CustomListID, and LoadOptions resizes this dimension to the highest ID
    ''' found.
    ''' </summary>
    Public _CustomMatrix(1, 6, 5) '' last 2 dimensions are generals
    Public PROFILE_ID As Integer = clCommon.GetReg(sProfile & "Profiles", "CurrentProfile", -1).replace("Profile", "")

    Public sProfile As String = "Profiles\Profile" & Math.Abs(PROFILE_ID) & "\"

    Public Function LoadOptions(ByRef clMYOBConnection As ADODB.Connection, Optional ByVal iprofile_id As Integer = 0) As Boolean
        Try
            ' Only a positive ID replaces the profile and rebuilds the registry path, so 3 gives
            ' "Profiles\Profile3\".
            If iprofile_id > 0 Then
                PROFILE_ID = iprofile_id
                sProfile = "Profiles\Profile" & Math.Abs(PROFILE_ID) & "\"
            End If
            Try
                _PricingRates = clCommon.GetReg(sProfile & "Pricing", "PricingRates", "Percentage")
                _RatesBasedOn = clCommon.GetReg(sProfile & "Pricing", "RatesBasedOn", "Cumulative")
                _MatrixCustomListID = clCommon.GetReg(sProfile & "Pricing", "matrix_custom_list", 0)
            Catch ex As Exception
            End Try
            Try
                For iCount As Integer = 1 To 6
                    Try
                        For iCount2 As Integer = 1 To 5
                            Try
                                ' The key for level 2, break 3 is "PriceLevelBQtyBreak3". Each
                                ' cell has its own Try, so a bad value skips only that cell.
                                _PricingMatrix(iCount, iCount2) = clCommon.GetReg(sProfile & "Pricing", "PriceLevel" & Chr(64 + iCount) & "QtyBreak" & iCount2, 0)
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try
                Next
            Catch ex As Exception
            End Try

            ' Custom overrides are read only when the configured list number is numeric.
            If IsNumeric(_MatrixCustomListID) Then
                Dim oClCustomListID As New ADODB.Recordset
                Dim sSQL As String = "SELECT MAX(CustomListID) AS MaxID " & _
                    "FROM MYOB.CustomLists WHERE CustomListNumber = '" & _MatrixCustomListID.ToString.Replace("'", "''") & "' "
                oClCustomListID.Open(sSQL, clMYOBConnection, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockReadOnly, -1)
                If Not oClCustomListID.EOF Then
                    Try
                        If oClCustomListID.Fields("MaxID").Value > 0 Then
                            ' ReDim without Preserve clears every earlier override. If MaxID is
                            ' not above zero, the old size and contents stay.
                            ReDim _CustomMatrix(0 To CInt(oClCustomListID.Fields("MaxID").Value), 6, 5)
                        End If
                    Catch ex As Exception
                    End Try
                End If
                oClCustomListID.Close()

                sSQL = "SELECT CustomListID AS id, CustomListText AS name " & _
                "FROM MYOB.CustomLists WHERE CustomListNumber = '" & _MatrixCustomListID.ToString.Replace("'", "''") & "' " & _
                "ORDER BY CustomListText "
                oClCustomListID.Open(sSQL, clMYOBConnection, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockReadOnly, -1)

                While Not oClCustomListID.EOF
                    ' The level E, break 5 override key works as a presence marker. If it reads
                    ' back as "Z" (missing), the entry is skipped and its row keeps its current
                    ' values.
                    If clCommon.GetReg(sProfile & "Pricing", oClCustomListID.Fields("id").Value.ToString.Trim & "_override_PriceLevelEQtyBreak5", "Z") <> "Z" Then
                        For iCount As Integer = 1 To 6
                            Try
                                For iCount2 As Integer = 1 To 5
                                    Try
                                        ' A numeric override wins. Otherwise the default cell is
                                        ' copied, so a missing "12_override_PriceLevelAQtyBreak1"
                                        ' gives _CustomMatrix(12,1,1) = _PricingMatrix(1,1).
                                        If IsNumeric(clCommon.GetReg(sProfile & "Pricing", oClCustomListID.Fields("id").Value & "_override_PriceLevel" & Chr(64 + iCount) & "QtyBreak" & iCount2, "Z")) Then
                                            _CustomMatrix(oClCustomListID.Fields("id").Value, iCount, iCount2) = Val(clCommon.GetReg(sProfile & "Pricing", oClCustomListID.Fields("id").Value & "_override_PriceLevel" & Chr(64 + iCount) & "QtyBreak" & iCount2, "0"))
                                        Else
                                            _CustomMatrix(oClCustomListID.Fields("id").Value, iCount, iCount2) = _PricingMatrix(iCount, iCount2)
                                        End If
                                    Catch ex As Exception
                                    End Try
                                Next
                            Catch ex As Exception
                            End Try
                        Next
                    End If

                    oClCustomListID.MoveNext()
                End While
                oClCustomListID.Close()
            End If
            Return True
        Catch ex As Exception
            ' Any error outside the inner Try blocks lands here, and fields set before the failure
            ' keep their new values.
            MsgBox("Unhandled error loading MYOB Pricing" & vbNewLine & ex.Message)
            Return False
        End Try
    End Function
End Module
