' Writes one row's new column values and its previously read values into the adapter's
' UpdateCommand parameters, then runs that command once and returns how many rows it affected.
' Parameters 0 to 41 carry the new values for ID, 級地区分 and forty Double columns, and parameter 42
' carries Original_ID on its own. Parameters 43 to 124 hold forty-one flag/value pairs, one for
' each remaining original column, in the same column order as the new values. Null input of either
' kind, a Nothing string or a Double? without a value, becomes DBNull.Value. The command's
' connection is opened only if it is not already open, and it is closed afterwards only if it
' started closed, so a caller can keep it open across several calls.
Namespace 介護給付費請求業務_H27FYTrialDataSetTableAdapters
    
    Partial Public Class 級地区分別単位単価TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Takes 84 arguments: 42 new values followed by 42 original values, both in the same
        ''' column order. Each argument is copied into UpdateCommand.Parameters by fixed index, so
        ''' this argument list and the command's parameter collection must stay in exactly this
        ''' order. Inserting or removing a column shifts every later index in both the new block and
        ''' the original block. Strings use Nothing to mean null, and Double? uses HasValue = False.
        ''' Overridable lets a subclass replace the whole method. DataObjectMethod(Update, True)
        ''' marks it as the default update method for data-source controls that find methods by that
        ''' attribute.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal ID As String,  _
                    ByVal 級地区分 As String,  _
                    ByVal 訪問介護 As Global.System.Nullable(Of Double),  _
                    ByVal 訪問入浴介護 As Global.System.Nullable(Of Double),  _
                    ByVal 訪問看護 As Global.System.Nullable(Of Double),  _
                    ByVal 訪問リハビリテーション As Global.System.Nullable(Of Double),  _
                    ByVal 通所介護 As Global.System.Nullable(Of Double),  _
                    ByVal 通所リハビリテーション As Global.System.Nullable(Of Double),  _
                    ByVal 福祉用具貸与 As Global.System.Nullable(Of Double),  _
                    ByVal 短期入所生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal _短期入所療養介護_保健施設_ As Global.System.Nullable(Of Double),  _
                    ByVal _短期入所療養介護_病院_ As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防短期入所生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal _介護予防短期入所療養介護_保健施設_ As Global.System.Nullable(Of Double),  _
                    ByVal _介護予防短期入所療養介護_病院_ As Global.System.Nullable(Of Double),  _
                    ByVal 居宅療養管理指導 As Global.System.Nullable(Of Double),  _
                    ByVal _認知症対応型共同生活介護_短期利用以外_ As Global.System.Nullable(Of Double),  _
                    ByVal 特定施設入所者生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防居宅療養管理指導 As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防特定施設入所者生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal 地域密着型特定施設入所者生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal _介護予防認知症対応型共同生活介護_短期利用以外_ As Global.System.Nullable(Of Double),  _
                    ByVal _認知症対応型共同生活介護_短期利用_ As Global.System.Nullable(Of Double),  _
                    ByVal _介護予防認知症対応型共同生活介護_短期利用_ As Global.System.Nullable(Of Double),  _
                    ByVal 居宅介護支援 As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防支援 As Global.System.Nullable(Of Double),  _
                    ByVal 介護老人福祉施設サービス As Global.System.Nullable(Of Double),  _
                    ByVal 介護老人保険施設サービス As Global.System.Nullable(Of Double),  _
                    ByVal 介護老人療養施設サービス As Global.System.Nullable(Of Double),  _
                    ByVal 地域密着型介護老人福祉施設入所者生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防訪問介護 As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防訪問入浴介護 As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防訪問看護 As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防訪問リハビリテーション As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防通所介護 As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防通所リハビリテーション As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防福祉用具貸与 As Global.System.Nullable(Of Double),  _
                    ByVal 夜間対応型訪問介護 As Global.System.Nullable(Of Double),  _
                    ByVal 認知症対応型通所介護 As Global.System.Nullable(Of Double),  _
                    ByVal 小規模多機能型居宅介護 As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防認知症対応型通所介護 As Global.System.Nullable(Of Double),  _
                    ByVal 介護予防小規模多機能型居宅介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_ID As String,  _
                    ByVal Original_級地区分 As String,  _
                    ByVal Original_訪問介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_訪問入浴介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_訪問看護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_訪問リハビリテーション As Global.System.Nullable(Of Double),  _
                    ByVal Original_通所介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_通所リハビリテーション As Global.System.Nullable(Of Double),  _
                    ByVal Original_福祉用具貸与 As Global.System.Nullable(Of Double),  _
                    ByVal Original_短期入所生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal _Original_短期入所療養介護_保健施設_ As Global.System.Nullable(Of Double),  _
                    ByVal _Original_短期入所療養介護_病院_ As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防短期入所生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal _Original_介護予防短期入所療養介護_保健施設_ As Global.System.Nullable(Of Double),  _
                    ByVal _Original_介護予防短期入所療養介護_病院_ As Global.System.Nullable(Of Double),  _
                    ByVal Original_居宅療養管理指導 As Global.System.Nullable(Of Double),  _
                    ByVal _Original_認知症対応型共同生活介護_短期利用以外_ As Global.System.Nullable(Of Double),  _
                    ByVal Original_特定施設入所者生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防居宅療養管理指導 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防特定施設入所者生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_地域密着型特定施設入所者生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal _Original_介護予防認知症対応型共同生活介護_短期利用以外_ As Global.System.Nullable(Of Double),  _
                    ByVal _Original_認知症対応型共同生活介護_短期利用_ As Global.System.Nullable(Of Double),  _
                    ByVal _Original_介護予防認知症対応型共同生活介護_短期利用_ As Global.System.Nullable(Of Double),  _
                    ByVal Original_居宅介護支援 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防支援 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護老人福祉施設サービス As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護老人保険施設サービス As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護老人療養施設サービス As Global.System.Nullable(Of Double),  _
                    ByVal Original_地域密着型介護老人福祉施設入所者生活介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防訪問介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防訪問入浴介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防訪問看護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防訪問リハビリテーション As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防通所介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防通所リハビリテーション As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防福祉用具貸与 As Global.System.Nullable(Of Double),  _
                    ByVal Original_夜間対応型訪問介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_認知症対応型通所介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_小規模多機能型居宅介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防認知症対応型通所介護 As Global.System.Nullable(Of Double),  _
                    ByVal Original_介護予防小規模多機能型居宅介護 As Global.System.Nullable(Of Double)) As Integer
            ' ID is a String, so nullness is tested with Is Nothing rather than HasValue. A
            ' Nothing ID is sent as DBNull.Value because ADO.NET represents a database NULL with
            ' DBNull.Value, not with Nothing.
            If (ID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ID,String)
            End If
            ' 級地区分 follows the same rule as ID. Only Nothing is mapped to DBNull; any other
            ' string, including a zero-length one, is passed through unchanged.
            If (級地区分 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(級地区分,String)
            End If
            ' From here through parameter 41, each Double? column uses the same pattern as the
            ' string checks but with the branches in the opposite order. HasValue True sends the
            ' Double; otherwise DBNull is sent. Example: 訪問介護 = 10.7 puts 10.7 in parameter 2, and
            ' 訪問介護 = Nothing puts DBNull.Value there. A value of 0.0 still has HasValue True, so
            ' it is sent as 0, not as null.
            If (訪問介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(訪問介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (訪問入浴介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(訪問入浴介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (訪問看護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(訪問看護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            ' CType(...,Double) applied to a value that is already a Double performs no
            ' conversion. The value reaches the parameter unchanged, fractional digits included.
            If (訪問リハビリテーション.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(訪問リハビリテーション.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (通所介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(通所介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (通所リハビリテーション.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(通所リハビリテーション.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (福祉用具貸与.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(福祉用具貸与.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (短期入所生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(短期入所生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            ' Names that begin and end with an underscore, such as _短期入所療養介護_保健施設_, are ordinary
            ' VB identifiers. The only link between an argument and its parameter is position:
            ' this is the eleventh new-value argument, so it fills index 10.
            If (_短期入所療養介護_保健施設_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(_短期入所療養介護_保健施設_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (_短期入所療養介護_病院_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(_短期入所療養介護_病院_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (介護予防短期入所生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(介護予防短期入所生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (_介護予防短期入所療養介護_保健施設_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(_介護予防短期入所療養介護_保健施設_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (_介護予防短期入所療養介護_病院_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(_介護予防短期入所療養介護_病院_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (居宅療養管理指導.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(居宅療養管理指導.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            ' _認知症対応型共同生活介護_短期利用以外_ and _認知症対応型共同生活介護_短期利用_ are separate arguments that fill
            ' separate parameters, 16 and 22. They are not adjacent in the argument list and share
            ' the type Double?, so swapping them at a call site still compiles but writes each
            ' value into the other's column.
            If (_認知症対応型共同生活介護_短期利用以外_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(_認知症対応型共同生活介護_短期利用以外_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (特定施設入所者生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(特定施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (介護予防居宅療養管理指導.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(介護予防居宅療養管理指導.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (介護予防特定施設入所者生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(介護予防特定施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (地域密着型特定施設入所者生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(地域密着型特定施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (_介護予防認知症対応型共同生活介護_短期利用以外_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(_介護予防認知症対応型共同生活介護_短期利用以外_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (_認知症対応型共同生活介護_短期利用_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(_認知症対応型共同生活介護_短期利用_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (_介護予防認知症対応型共同生活介護_短期利用_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(_介護予防認知症対応型共同生活介護_短期利用_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            ' Each index here is the argument's zero-based position in the new-value list. 居宅介護支援
            ' is the twenty-fifth argument, so it fills parameter 24.
            If (居宅介護支援.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(居宅介護支援.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (介護予防支援.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(介護予防支援.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (介護老人福祉施設サービス.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(介護老人福祉施設サービス.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (介護老人保険施設サービス.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(介護老人保険施設サービス.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (介護老人療養施設サービス.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(介護老人療養施設サービス.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            ' All forty value arguments have the same type, Double?, and are passed by position. A
            ' call that shifts one argument by a slot therefore still compiles, and the mistake
            ' shows only as wrong values in the wrong columns after the update. Named arguments at
            ' the call site avoid that.
            If (地域密着型介護老人福祉施設入所者生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(地域密着型介護老人福祉施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (介護予防訪問介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(介護予防訪問介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (介護予防訪問入浴介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(介護予防訪問入浴介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (介護予防訪問看護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(介護予防訪問看護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (介護予防訪問リハビリテーション.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(介護予防訪問リハビリテーション.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (介護予防通所介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(介護予防通所介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (介護予防通所リハビリテーション.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(介護予防通所リハビリテーション.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (介護予防福祉用具貸与.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(介護予防福祉用具貸与.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (夜間対応型訪問介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(夜間対応型訪問介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (認知症対応型通所介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(認知症対応型通所介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (小規模多機能型居宅介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(小規模多機能型居宅介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (介護予防認知症対応型通所介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(介護予防認知症対応型通所介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            ' This is the last new-value column, and parameter 41 closes the new-value block.
            ' Adding a column would need a new argument, a matching command parameter, and every
            ' later index shifted in both the new and original blocks.
            If (介護予防小規模多機能型居宅介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(介護予防小規模多機能型居宅介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            ' Original_ID gets a single parameter with no flag beside it, unlike each of the
            ' forty-one original columns that follow. A Nothing value is sent as DBNull.Value.
            If (Original_ID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_ID,String)
            End If
            ' From here on, each original column fills two adjacent parameters: an Integer flag,
            ' then the value. The flag is 1 when the original was null and 0 otherwise, and the
            ' value is either the original or DBNull. Standard SQL never treats a comparison with
            ' NULL as true, so the flag gives the command a separate non-null input it can test
            ' when the original was null. For 級地区分 the null test comes first, so the 1/DBNull
            ' branch is the If branch; the Double? blocks below put the 0/value branch first, but
            ' the pairs have the same shape.
            If (Original_級地区分 Is Nothing) Then
                ' CType(1,Object) stores the flag as a boxed Integer, the same kind of value as
                ' the 0 written in the other branch.
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(0,Object)
                ' When Original_級地区分 holds a string, the flag is 0 and the string itself goes into
                ' parameter 44 unchanged.
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_級地区分,String)
            End If
            ' Worked example: Original_訪問介護 = 9.8 gives parameter 45 = 0 and parameter 46 = 9.8.
            ' Original_訪問介護 = Nothing gives 45 = 1 and 46 = DBNull.Value. In general, new-value
            ' parameter j (j from 1 to 41) has its original flag at 41 + 2j and its original value
            ' at 42 + 2j; here j = 2 yields 45 and 46.
            If (Original_訪問介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_訪問介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Original_訪問入浴介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_訪問入浴介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Original_訪問看護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_訪問看護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Original_訪問リハビリテーション.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_訪問リハビリテーション.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Original_通所介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_通所介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Original_通所リハビリテーション.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_通所リハビリテーション.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Original_福祉用具貸与.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_福祉用具貸与.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Original_短期入所生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_短期入所生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            ' The 41 + 2j rule also holds for the underscore-named columns. _短期入所療養介護_保健施設_ is
            ' new-value parameter 10, so its original pair sits at 61 and 62.
            If (_Original_短期入所療養介護_保健施設_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(_Original_短期入所療養介護_保健施設_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (_Original_短期入所療養介護_病院_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(_Original_短期入所療養介護_病院_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防短期入所生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_介護予防短期入所生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (_Original_介護予防短期入所療養介護_保健施設_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(_Original_介護予防短期入所療養介護_保健施設_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (_Original_介護予防短期入所療養介護_病院_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(_Original_介護予防短期入所療養介護_病院_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            ' Pair 71/72 belongs to 居宅療養管理指導, which is new-value parameter 15 (41 + 30 = 71).
            ' Pairs never overlap because each original column uses exactly two consecutive
            ' indexes.
            If (Original_居宅療養管理指導.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_居宅療養管理指導.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (_Original_認知症対応型共同生活介護_短期利用以外_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(_Original_認知症対応型共同生活介護_短期利用以外_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_特定施設入所者生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_特定施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防居宅療養管理指導.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_介護予防居宅療養管理指導.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防特定施設入所者生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_介護予防特定施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_地域密着型特定施設入所者生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_地域密着型特定施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            ' The flag is set from the Original_ argument alone, never from the new value in
            ' parameter 21. A row whose value changes from null to a number still sends flag 1
            ' here, because the flag describes the stored state, not the state being written.
            If (_Original_介護予防認知症対応型共同生活介護_短期利用以外_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(_Original_介護予防認知症対応型共同生活介護_短期利用以外_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (_Original_認知症対応型共同生活介護_短期利用_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(_Original_認知症対応型共同生活介護_短期利用_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (_Original_介護予防認知症対応型共同生活介護_短期利用_.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(_Original_介護予防認知症対応型共同生活介護_短期利用_.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            ' Original pairs keep the same column order as the new values, so 居宅介護支援, new-value
            ' parameter 24, lands at 89 and 90. Reordering only one of the two lists would pair
            ' each original with the wrong column.
            If (Original_居宅介護支援.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_居宅介護支援.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防支援.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_介護予防支援.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_介護老人福祉施設サービス.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_介護老人福祉施設サービス.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_介護老人保険施設サービス.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_介護老人保険施設サービス.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            ' Zero counts as a real value. Original_介護老人療養施設サービス = 0.0 has HasValue True, so
            ' parameter 97 gets flag 0 and parameter 98 gets 0.0; only a Nothing original produces
            ' flag 1.
            If (Original_介護老人療養施設サービス.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_介護老人療養施設サービス.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_地域密着型介護老人福祉施設入所者生活介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_地域密着型介護老人福祉施設入所者生活介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防訪問介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_介護予防訪問介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防訪問入浴介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_介護予防訪問入浴介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防訪問看護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_介護予防訪問看護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防訪問リハビリテーション.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_介護予防訪問リハビリテーション.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防通所介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_介護予防通所介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防通所リハビリテーション.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_介護予防通所リハビリテーション.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防福祉用具貸与.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_介護予防福祉用具貸与.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_夜間対応型訪問介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_夜間対応型訪問介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_認知症対応型通所介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_認知症対応型通所介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_小規模多機能型居宅介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_小規模多機能型居宅介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_介護予防認知症対応型通所介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_介護予防認知症対応型通所介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            ' This is the last pair: new-value parameter 41 maps to 123 and 124, the highest
            ' indexes written. Every index from 0 to 124 is assigned on every call, so values left
            ' on UpdateCommand by an earlier call never reach the next execution.
            If (Original_介護予防小規模多機能型居宅介護.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_介護予防小規模多機能型居宅介護.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            ' The state is captured before any open so the Finally block can restore it. A
            ' connection the caller passed in open stays open afterwards, and one that was closed
            ' is closed again.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            ' ConnectionState is a flags enumeration, so the test masks out the Open bit instead
            ' of comparing for equality. Example: a state of Open gives Open And Open = Open, so
            ' Open is not called again; calling Open on a connection that is already open throws.
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' Opening happens outside the Try. If Open throws, the Finally block does not run,
                ' and the exception reaches the caller before any command has been executed.
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery returns the number of rows the statement affected. A result of 0
                ' means no row met the command's conditions. This method raises no error in that
                ' case, so a caller that expects exactly one row must check the count itself.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                ' The Return is inside the Try, so the Finally block still runs, and closes the
                ' connection if needed, before the count reaches the caller.
                Return returnValue
            Finally
                ' Close is called only when the starting state was exactly Closed; a connection
                ' the caller had already opened is left open. Because this is in Finally, the
                ' close also happens when ExecuteNonQuery throws.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
