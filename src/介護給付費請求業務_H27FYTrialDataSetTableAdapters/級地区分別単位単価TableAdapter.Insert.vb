' Runs the adapter's InsertCommand once with 42 values supplied by the caller. The two string
' arguments and the forty Nullable(Of Double) arguments are copied to command parameters 0 through
' 41, following the order of the signature, and any missing value is sent as DBNull. The method
' then uses the command's own connection. It opens the connection only when it is not already
' open, and in a Finally block it closes it only if it was closed at the start. The row count
' reported by ExecuteNonQuery goes back to the caller unchanged.
Namespace 介護給付費請求業務_H27FYTrialDataSetTableAdapters
    
    Partial Public Class 級地区分別単位単価TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' These attributes make the debugger step over this method. DataObjectMethodType.Insert
        ''' with the default flag set to true marks it as the default insert method for design-time
        ''' data-binding tools such as ObjectDataSource. Callers supply all 42 values by position,
        ''' so the order of the parameter list is part of the method's contract.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal ID As String, ByVal 級地区分 As String, ByVal 訪問介護 As Global.System.Nullable(Of Double), ByVal 訪問入浴介護 As Global.System.Nullable(Of Double), ByVal 訪問看護 As Global.System.Nullable(Of Double), ByVal 訪問リハビリテーション As Global.System.Nullable(Of Double), ByVal 通所介護 As Global.System.Nullable(Of Double), ByVal 通所リハビリテーション As Global.System.Nullable(Of Double), ByVal 福祉用具貸与 As Global.System.Nullable(Of Double), ByVal 短期入所生活介護 As Global.System.Nullable(Of Double), ByVal _短期入所療養介護_保健施設_ As Global.System.Nullable(Of Double), ByVal _短期入所療養介護_病院_ As Global.System.Nullable(Of Double), ByVal 介護予防短期入所生活介護 As Global.System.Nullable(Of Double), ByVal _介護予防短期入所療養介護_保健施設_ As Global.System.Nullable(Of Double), ByVal _介護予防短期入所療養介護_病院_ As Global.System.Nullable(Of Double), ByVal 居宅療養管理指導 As Global.System.Nullable(Of Double), ByVal _認知症対応型共同生活介護_短期利用以外_ As Global.System.Nullable(Of Double), ByVal 特定施設入所者生活介護 As Global.System.Nullable(Of Double), ByVal 介護予防居宅療養管理指導 As Global.System.Nullable(Of Double), ByVal 介護予防特定施設入所者生活介護 As Global.System.Nullable(Of Double), ByVal 地域密着型特定施設入所者生活介護 As Global.System.Nullable(Of Double), ByVal _介護予防認知症対応型共同生活介護_短期利用以外_ As Global.System.Nullable(Of Double), ByVal _認知症対応型共同生活介護_短期利用_ As Global.System.Nullable(Of Double), ByVal _介護予防認知症対応型共同生活介護_短期利用_ As Global.System.Nullable(Of Double), ByVal 居宅介護支援 As Global.System.Nullable(Of Double), ByVal 介護予防支援 As Global.System.Nullable(Of Double), ByVal 介護老人福祉施設サービス As Global.System.Nullable(Of Double), ByVal 介護老人保険施設サービス As Global.System.Nullable(Of Double), ByVal 介護老人療養施設サービス As Global.System.Nullable(Of Double), ByVal 地域密着型介護老人福祉施設入所者生活介護 As Global.System.Nullable(Of Double), ByVal 介護予防訪問介護 As Global.System.Nullable(Of Double), ByVal 介護予防訪問入浴介護 As Global.System.Nullable(Of Double), ByVal 介護予防訪問看護 As Global.System.Nullable(Of Double), ByVal 介護予防訪問リハビリテーション As Global.System.Nullable(Of Double), ByVal 介護予防通所介護 As Global.System.Nullable(Of Double), ByVal 介護予防通所リハビリテーション As Global.System.Nullable(Of Double), ByVal 介護予防福祉用具貸与 As Global.System.Nullable(Of Double), ByVal 夜間対応型訪問介護 As Global.System.Nullable(Of Double), ByVal 認知症対応型通所介護 As Global.System.Nullable(Of Double), ByVal 小規模多機能型居宅介護 As Global.System.Nullable(Of Double), ByVal 介護予防認知症対応型通所介護 As Global.System.Nullable(Of Double), ByVal 介護予防小規模多機能型居宅介護 As Global.System.Nullable(Of Double)) As Integer
            ' The method does no validation of its own. A Nothing ID is passed on as DBNull, and
            ' any rejection comes from the database when the command runs.
            If (ID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                ' The CType to String leaves the value unchanged, so the string is stored on the
                ' parameter exactly as given.
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(ID,String)
            End If
            ' 級地区分 follows the same rule as ID. Nothing becomes DBNull at index 1, and any other
            ' string is stored directly.
            If (級地区分 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(級地区分,String)
            End If
            ' From here on, each Nullable(Of Double) is unwrapped. HasValue selects .Value, and
            ' otherwise DBNull is used. For example, passing 1.5 for 訪問介護 puts 1.5 in parameter 2,
            ' while passing Nothing puts DBNull there.
            If (訪問介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(訪問介護.Value,Double)
            Else
                ' Each index is assigned in both branches, so every call overwrites whatever an
                ' earlier call left on the shared InsertCommand. Without the Else branch, a value
                ' from a previous insert would stay on the parameter and be sent again.
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (訪問入浴介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(訪問入浴介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (訪問看護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(訪問看護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (訪問リハビリテーション.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(訪問リハビリテーション.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (通所介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(通所介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (通所リハビリテーション.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(通所リハビリテーション.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (福祉用具貸与.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(福祉用具貸与.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (短期入所生活介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(短期入所生活介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            ' Names that start and end with an underscore are mapped the same way. The number in
            ' Parameters(n) is the only thing that decides which command parameter receives the
            ' value, so _短期入所療養介護_保健施設_ reaches index 10 purely by position.
            If (_短期入所療養介護_保健施設_.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(_短期入所療養介護_保健施設_.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (_短期入所療養介護_病院_.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(_短期入所療養介護_病院_.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (介護予防短期入所生活介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(介護予防短期入所生活介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (_介護予防短期入所療養介護_保健施設_.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(_介護予防短期入所療養介護_保健施設_.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (_介護予防短期入所療養介護_病院_.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(_介護予防短期入所療養介護_病院_.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (居宅療養管理指導.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(居宅療養管理指導.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            ' Two arguments that differ only in a suffix are easy to swap when editing.
            ' _認知症対応型共同生活介護_短期利用以外_ goes to 16, while _認知症対応型共同生活介護_短期利用_ goes to 22.
            If (_認知症対応型共同生活介護_短期利用以外_.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(_認知症対応型共同生活介護_短期利用以外_.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (特定施設入所者生活介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(特定施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (介護予防居宅療養管理指導.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(介護予防居宅療養管理指導.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (介護予防特定施設入所者生活介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(介護予防特定施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (地域密着型特定施設入所者生活介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(地域密着型特定施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (_介護予防認知症対応型共同生活介護_短期利用以外_.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(_介護予防認知症対応型共同生活介護_短期利用以外_.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (_認知症対応型共同生活介護_短期利用_.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(_認知症対応型共同生活介護_短期利用_.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (_介護予防認知症対応型共同生活介護_短期利用_.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(_介護予防認知症対応型共同生活介護_短期利用_.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (居宅介護支援.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(居宅介護支援.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (介護予防支援.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(介護予防支援.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            ' The index rises by one per argument, so the Nth Double argument after 級地区分 lands at
            ' index N+1. 介護老人福祉施設サービス is the 25th Double, so it goes to index 26.
            If (介護老人福祉施設サービス.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(介護老人福祉施設サービス.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (介護老人保険施設サービス.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(介護老人保険施設サービス.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (介護老人療養施設サービス.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(介護老人療養施設サービス.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (地域密着型介護老人福祉施設入所者生活介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(地域密着型介護老人福祉施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (介護予防訪問介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(介護予防訪問介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (介護予防訪問入浴介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(介護予防訪問入浴介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (介護予防訪問看護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(介護予防訪問看護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (介護予防訪問リハビリテーション.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(介護予防訪問リハビリテーション.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (介護予防通所介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(介護予防通所介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (介護予防通所リハビリテーション.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(介護予防通所リハビリテーション.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (介護予防福祉用具貸与.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(介護予防福祉用具貸与.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (夜間対応型訪問介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(夜間対応型訪問介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (認知症対応型通所介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(認知症対応型通所介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (小規模多機能型居宅介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(小規模多機能型居宅介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (介護予防認知症対応型通所介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(介護予防認知症対応型通所介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            ' The last argument fills index 41, the highest one used, so the command must hold at
            ' least 42 parameters. With fewer, this lookup throws before the connection is
            ' touched, and the values already assigned stay on the earlier parameters.
            If (介護予防小規模多機能型居宅介護.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(介護予防小規模多機能型居宅介護.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            ' The state is captured before any Open so that the Finally block can restore it.
            ' Reading it after opening would see Open, and the connection would then stay open
            ' after the call.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            ' The bitwise And tests the Open flag inside the ConnectionState value. When that flag
            ' is absent, for instance when the state is Closed, the connection is opened here. A
            ' connection the caller already opened is used as it is.
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' If Open throws, the Try block is never entered. The Finally therefore does not
                ' run, and no Close is attempted.
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery returns the number of rows affected by the command, and that
                ' count is passed straight back. For example, it is 1 when the statement inserts a
                ' single row.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Only a connection that was Closed before the call is closed again, and this
                ' happens both on success and on exception. A caller that opened the connection to
                ' run several inserts finds it still open afterwards. A caller that left it closed
                ' gets it closed again, and either the row count or the exception still reaches
                ' that caller.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
