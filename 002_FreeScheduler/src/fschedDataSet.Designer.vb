Option Strict Off
Option Explicit On

Partial Public Class fschedDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_JusoDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_JusoRow)
        
        Private columnf_id As Global.System.Data.DataColumn
        
        Private columnf_그룹 As Global.System.Data.DataColumn
        
        Private columnf_성명 As Global.System.Data.DataColumn
        
        Private columnf_직책 As Global.System.Data.DataColumn
        
        Private columnf_회사명 As Global.System.Data.DataColumn
        
        Private columnf_부서 As Global.System.Data.DataColumn
        
        Private columnf_회사전화 As Global.System.Data.DataColumn
        
        Private columnf_자택전화 As Global.System.Data.DataColumn
        
        Private columnf_휴대폰 As Global.System.Data.DataColumn
        
        Private columnf_팩스 As Global.System.Data.DataColumn
        
        Private columnf_홈페이지 As Global.System.Data.DataColumn
        
        Private columnf_이메일 As Global.System.Data.DataColumn
        
        Private columnf_생일 As Global.System.Data.DataColumn
        
        Private columnf_기념일 As Global.System.Data.DataColumn
        
        Private columnf_회사우편 As Global.System.Data.DataColumn
        
        Private columnf_회사주소1 As Global.System.Data.DataColumn
        
        Private columnf_회사주소2 As Global.System.Data.DataColumn
        
        Private columnf_자택우편 As Global.System.Data.DataColumn
        
        Private columnf_자택주소1 As Global.System.Data.DataColumn
        
        Private columnf_자택주소2 As Global.System.Data.DataColumn
        
        Private columnf_사용자1 As Global.System.Data.DataColumn
        
        Private columnf_사용자2 As Global.System.Data.DataColumn
        
        Private columnf_사용자3 As Global.System.Data.DataColumn
        
        Private columnf_사용자4 As Global.System.Data.DataColumn
        
        Private columnf_사용자5 As Global.System.Data.DataColumn
        
        Private columnf_사용자6 As Global.System.Data.DataColumn
        
        Private columnf_생일음력 As Global.System.Data.DataColumn
        
        Private columnf_기념일음력 As Global.System.Data.DataColumn
        
        Private columnf_라벨인쇄회사 As Global.System.Data.DataColumn
        
        Private columnf_라벨인쇄존칭 As Global.System.Data.DataColumn
        
        Private columnf_메모 As Global.System.Data.DataColumn
        
        Private columnf_사진주소 As Global.System.Data.DataColumn
        
        Private columnf_입력일 As Global.System.Data.DataColumn
        
        Private columnf_수정일 As Global.System.Data.DataColumn
        
        Private columnf_주소전환회사 As Global.System.Data.DataColumn
        
        Private columnf_특기연결1 As Global.System.Data.DataColumn
        
        Private columnf_특기연결2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_JusoRow
            Get
                Return CType(Me.Rows(index),T_JusoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event T_JusoRowChanging As T_JusoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event T_JusoRowChanged As T_JusoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event T_JusoRowDeleting As T_JusoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event T_JusoRowDeleted As T_JusoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddT_JusoRow(ByVal row As T_JusoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddT_JusoRow( _
                    ByVal f_그룹 As String,  _
                    ByVal f_성명 As String,  _
                    ByVal f_직책 As String,  _
                    ByVal f_회사명 As String,  _
                    ByVal f_부서 As String,  _
                    ByVal f_회사전화 As String,  _
                    ByVal f_자택전화 As String,  _
                    ByVal f_휴대폰 As String,  _
                    ByVal f_팩스 As String,  _
                    ByVal f_홈페이지 As String,  _
                    ByVal f_이메일 As String,  _
                    ByVal f_생일 As String,  _
                    ByVal f_기념일 As String,  _
                    ByVal f_회사우편 As String,  _
                    ByVal f_회사주소1 As String,  _
                    ByVal f_회사주소2 As String,  _
                    ByVal f_자택우편 As String,  _
                    ByVal f_자택주소1 As String,  _
                    ByVal f_자택주소2 As String,  _
                    ByVal f_사용자1 As String,  _
                    ByVal f_사용자2 As String,  _
                    ByVal f_사용자3 As String,  _
                    ByVal f_사용자4 As String,  _
                    ByVal f_사용자5 As String,  _
                    ByVal f_사용자6 As String,  _
                    ByVal f_생일음력 As String,  _
                    ByVal f_기념일음력 As String,  _
                    ByVal f_라벨인쇄회사 As String,  _
                    ByVal f_라벨인쇄존칭 As String,  _
                    ByVal f_메모 As String,  _
                    ByVal f_사진주소 As String,  _
                    ByVal f_입력일 As String,  _
                    ByVal f_수정일 As String,  _
                    ByVal f_주소전환회사 As String,  _
                    ByVal f_특기연결1 As String,  _
                    ByVal f_특기연결2 As String) As T_JusoRow
            Dim rowT_JusoRow As T_JusoRow = CType(Me.NewRow,T_JusoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, f_그룹, f_성명, f_직책, f_회사명, f_부서, f_회사전화, f_자택전화, f_휴대폰, f_팩스, f_홈페이지, f_이메일, f_생일, f_기념일, f_회사우편, f_회사주소1, f_회사주소2, f_자택우편, f_자택주소1, f_자택주소2, f_사용자1, f_사용자2, f_사용자3, f_사용자4, f_사용자5, f_사용자6, f_생일음력, f_기념일음력, f_라벨인쇄회사, f_라벨인쇄존칭, f_메모, f_사진주소, f_입력일, f_수정일, f_주소전환회사, f_특기연결1, f_특기연결2}
            rowT_JusoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_JusoRow)
            Return rowT_JusoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindByf_id(ByVal f_id As Integer) As T_JusoRow
            Return CType(Me.Rows.Find(New Object() {f_id}),T_JusoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_JusoDataTable = CType(MyBase.Clone,T_JusoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_JusoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnf_id = MyBase.Columns("f_id")
            Me.columnf_그룹 = MyBase.Columns("f_그룹")
            Me.columnf_성명 = MyBase.Columns("f_성명")
            Me.columnf_직책 = MyBase.Columns("f_직책")
            Me.columnf_회사명 = MyBase.Columns("f_회사명")
            Me.columnf_부서 = MyBase.Columns("f_부서")
            Me.columnf_회사전화 = MyBase.Columns("f_회사전화")
            Me.columnf_자택전화 = MyBase.Columns("f_자택전화")
            Me.columnf_휴대폰 = MyBase.Columns("f_휴대폰")
            Me.columnf_팩스 = MyBase.Columns("f_팩스")
            Me.columnf_홈페이지 = MyBase.Columns("f_홈페이지")
            Me.columnf_이메일 = MyBase.Columns("f_이메일")
            Me.columnf_생일 = MyBase.Columns("f_생일")
            Me.columnf_기념일 = MyBase.Columns("f_기념일")
            Me.columnf_회사우편 = MyBase.Columns("f_회사우편")
            Me.columnf_회사주소1 = MyBase.Columns("f_회사주소1")
            Me.columnf_회사주소2 = MyBase.Columns("f_회사주소2")
            Me.columnf_자택우편 = MyBase.Columns("f_자택우편")
            Me.columnf_자택주소1 = MyBase.Columns("f_자택주소1")
            Me.columnf_자택주소2 = MyBase.Columns("f_자택주소2")
            Me.columnf_사용자1 = MyBase.Columns("f_사용자1")
            Me.columnf_사용자2 = MyBase.Columns("f_사용자2")
            Me.columnf_사용자3 = MyBase.Columns("f_사용자3")
            Me.columnf_사용자4 = MyBase.Columns("f_사용자4")
            Me.columnf_사용자5 = MyBase.Columns("f_사용자5")
            Me.columnf_사용자6 = MyBase.Columns("f_사용자6")
            Me.columnf_생일음력 = MyBase.Columns("f_생일음력")
            Me.columnf_기념일음력 = MyBase.Columns("f_기념일음력")
            Me.columnf_라벨인쇄회사 = MyBase.Columns("f_라벨인쇄회사")
            Me.columnf_라벨인쇄존칭 = MyBase.Columns("f_라벨인쇄존칭")
            Me.columnf_메모 = MyBase.Columns("f_메모")
            Me.columnf_사진주소 = MyBase.Columns("f_사진주소")
            Me.columnf_입력일 = MyBase.Columns("f_입력일")
            Me.columnf_수정일 = MyBase.Columns("f_수정일")
            Me.columnf_주소전환회사 = MyBase.Columns("f_주소전환회사")
            Me.columnf_특기연결1 = MyBase.Columns("f_특기연결1")
            Me.columnf_특기연결2 = MyBase.Columns("f_특기연결2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnf_id = New Global.System.Data.DataColumn("f_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_id)
            Me.columnf_그룹 = New Global.System.Data.DataColumn("f_그룹", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_그룹)
            Me.columnf_성명 = New Global.System.Data.DataColumn("f_성명", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_성명)
            Me.columnf_직책 = New Global.System.Data.DataColumn("f_직책", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_직책)
            Me.columnf_회사명 = New Global.System.Data.DataColumn("f_회사명", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_회사명)
            Me.columnf_부서 = New Global.System.Data.DataColumn("f_부서", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_부서)
            Me.columnf_회사전화 = New Global.System.Data.DataColumn("f_회사전화", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_회사전화)
            Me.columnf_자택전화 = New Global.System.Data.DataColumn("f_자택전화", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_자택전화)
            Me.columnf_휴대폰 = New Global.System.Data.DataColumn("f_휴대폰", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_휴대폰)
            Me.columnf_팩스 = New Global.System.Data.DataColumn("f_팩스", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_팩스)
            Me.columnf_홈페이지 = New Global.System.Data.DataColumn("f_홈페이지", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_홈페이지)
            Me.columnf_이메일 = New Global.System.Data.DataColumn("f_이메일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_이메일)
            Me.columnf_생일 = New Global.System.Data.DataColumn("f_생일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_생일)
            Me.columnf_기념일 = New Global.System.Data.DataColumn("f_기념일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_기념일)
            Me.columnf_회사우편 = New Global.System.Data.DataColumn("f_회사우편", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_회사우편)
            Me.columnf_회사주소1 = New Global.System.Data.DataColumn("f_회사주소1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_회사주소1)
            Me.columnf_회사주소2 = New Global.System.Data.DataColumn("f_회사주소2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_회사주소2)
            Me.columnf_자택우편 = New Global.System.Data.DataColumn("f_자택우편", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_자택우편)
            Me.columnf_자택주소1 = New Global.System.Data.DataColumn("f_자택주소1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_자택주소1)
            Me.columnf_자택주소2 = New Global.System.Data.DataColumn("f_자택주소2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_자택주소2)
            Me.columnf_사용자1 = New Global.System.Data.DataColumn("f_사용자1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자1)
            Me.columnf_사용자2 = New Global.System.Data.DataColumn("f_사용자2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자2)
            Me.columnf_사용자3 = New Global.System.Data.DataColumn("f_사용자3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자3)
            Me.columnf_사용자4 = New Global.System.Data.DataColumn("f_사용자4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자4)
            Me.columnf_사용자5 = New Global.System.Data.DataColumn("f_사용자5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자5)
            Me.columnf_사용자6 = New Global.System.Data.DataColumn("f_사용자6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사용자6)
            Me.columnf_생일음력 = New Global.System.Data.DataColumn("f_생일음력", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_생일음력)
            Me.columnf_기념일음력 = New Global.System.Data.DataColumn("f_기념일음력", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_기념일음력)
            Me.columnf_라벨인쇄회사 = New Global.System.Data.DataColumn("f_라벨인쇄회사", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_라벨인쇄회사)
            Me.columnf_라벨인쇄존칭 = New Global.System.Data.DataColumn("f_라벨인쇄존칭", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_라벨인쇄존칭)
            Me.columnf_메모 = New Global.System.Data.DataColumn("f_메모", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_메모)
            Me.columnf_사진주소 = New Global.System.Data.DataColumn("f_사진주소", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_사진주소)
            Me.columnf_입력일 = New Global.System.Data.DataColumn("f_입력일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_입력일)
            Me.columnf_수정일 = New Global.System.Data.DataColumn("f_수정일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_수정일)
            Me.columnf_주소전환회사 = New Global.System.Data.DataColumn("f_주소전환회사", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_주소전환회사)
            Me.columnf_특기연결1 = New Global.System.Data.DataColumn("f_특기연결1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_특기연결1)
            Me.columnf_특기연결2 = New Global.System.Data.DataColumn("f_특기연결2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_특기연결2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnf_id}, true))
            Me.columnf_id.AutoIncrement = true
            Me.columnf_id.AutoIncrementSeed = -1
            Me.columnf_id.AutoIncrementStep = -1
            Me.columnf_id.AllowDBNull = false
            Me.columnf_id.Unique = true
            Me.columnf_그룹.MaxLength = 12
            Me.columnf_성명.MaxLength = 35
            Me.columnf_직책.MaxLength = 40
            Me.columnf_회사명.MaxLength = 50
            Me.columnf_부서.MaxLength = 30
            Me.columnf_회사전화.MaxLength = 30
            Me.columnf_자택전화.MaxLength = 30
            Me.columnf_휴대폰.MaxLength = 30
            Me.columnf_팩스.MaxLength = 30
            Me.columnf_홈페이지.MaxLength = 240
            Me.columnf_이메일.MaxLength = 50
            Me.columnf_생일.MaxLength = 12
            Me.columnf_기념일.MaxLength = 12
            Me.columnf_회사우편.MaxLength = 12
            Me.columnf_회사주소1.MaxLength = 80
            Me.columnf_회사주소2.MaxLength = 80
            Me.columnf_자택우편.MaxLength = 12
            Me.columnf_자택주소1.MaxLength = 80
            Me.columnf_자택주소2.MaxLength = 80
            Me.columnf_사용자1.MaxLength = 80
            Me.columnf_사용자2.MaxLength = 80
            Me.columnf_사용자3.MaxLength = 50
            Me.columnf_사용자4.MaxLength = 50
            Me.columnf_사용자5.MaxLength = 50
            Me.columnf_사용자6.MaxLength = 50
            Me.columnf_생일음력.MaxLength = 2
            Me.columnf_기념일음력.MaxLength = 2
            Me.columnf_라벨인쇄회사.MaxLength = 2
            Me.columnf_라벨인쇄존칭.MaxLength = 20
            Me.columnf_메모.MaxLength = 536870910
            Me.columnf_사진주소.MaxLength = 200
            Me.columnf_입력일.MaxLength = 12
            Me.columnf_수정일.MaxLength = 12
            Me.columnf_주소전환회사.MaxLength = 2
            Me.columnf_특기연결1.MaxLength = 30
            Me.columnf_특기연결2.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewT_JusoRow() As T_JusoRow
            Return CType(Me.NewRow,T_JusoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_JusoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_JusoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_JusoRowChangedEvent) Is Nothing) Then
                RaiseEvent T_JusoRowChanged(Me, New T_JusoRowChangeEvent(CType(e.Row,T_JusoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_JusoRowChangingEvent) Is Nothing) Then
                RaiseEvent T_JusoRowChanging(Me, New T_JusoRowChangeEvent(CType(e.Row,T_JusoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_JusoRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_JusoRowDeleted(Me, New T_JusoRowChangeEvent(CType(e.Row,T_JusoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_JusoRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_JusoRowDeleting(Me, New T_JusoRowChangeEvent(CType(e.Row,T_JusoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveT_JusoRow(ByVal row As T_JusoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As fschedDataSet = New fschedDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "T_JusoDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class T_MemoDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_MemoRow)
        
        Private columnf_id As Global.System.Data.DataColumn
        
        Private columnf_제목 As Global.System.Data.DataColumn
        
        Private columnf_본문 As Global.System.Data.DataColumn
        
        Private columnf_메모철코드 As Global.System.Data.DataColumn
        
        Private columnf_입력일 As Global.System.Data.DataColumn
        
        Private columnf_수정일 As Global.System.Data.DataColumn
        
        Private columnf_비밀글 As Global.System.Data.DataColumn
        
        Private columnf_본문텍스트 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T_Memo"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
    Private tableT_Juso As T_JusoDataTable

    Private tableT_Memo As T_MemoDataTable

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property T_Juso() As T_JusoDataTable
        Get
            Return Me.tableT_Juso
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property T_Memo() As T_MemoDataTable
        Get
            Return Me.tableT_Memo
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As fschedDataSet = CType(MyBase.Clone,fschedDataSet)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Friend Sub InitVars()
        Me.tableT_Juso = CType(MyBase.Tables("T_Juso"),T_JusoDataTable)
        If (Not (Me.tableT_Juso) Is Nothing) Then
            Me.tableT_Juso.InitVars
        End If
        Me.tableT_Memo = CType(MyBase.Tables("T_Memo"),T_MemoDataTable)
        If (Not (Me.tableT_Memo) Is Nothing) Then
            Me.tableT_Memo.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub InitClass()
        Me.DataSetName = "fschedDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/fschedDataSet.xsd"
        Me.EnforceConstraints = true
        Me.tableT_Juso = New T_JusoDataTable()
        MyBase.Tables.Add(Me.tableT_Juso)
        Me.tableT_Memo = New T_MemoDataTable()
        MyBase.Tables.Add(Me.tableT_Memo)
    End Sub

    Public Delegate Sub T_JusoRowChangeEventHandler(ByVal sender As Object, ByVal e As T_JusoRowChangeEvent)

    Public Delegate Sub T_MemoRowChangeEventHandler(ByVal sender As Object, ByVal e As T_MemoRowChangeEvent)

    Partial Public Class T_JusoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New
            Me.TableName = "T_Juso"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_id
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_그룹Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_그룹
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_성명Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_성명
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_직책Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_직책
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_회사명Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_회사명
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_부서Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_부서
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_회사전화Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_회사전화
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_자택전화Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_자택전화
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_휴대폰Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_휴대폰
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_팩스Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_팩스
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_홈페이지Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_홈페이지
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_이메일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_이메일
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_생일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_생일
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_기념일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_기념일
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_회사우편Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_회사우편
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_회사주소1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_회사주소1
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_회사주소2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_회사주소2
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_자택우편Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_자택우편
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_자택주소1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_자택주소1
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_자택주소2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_자택주소2
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_사용자1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_사용자1
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_사용자2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_사용자2
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_사용자3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_사용자3
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_사용자4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_사용자4
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_사용자5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_사용자5
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_사용자6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_사용자6
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_생일음력Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_생일음력
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_기념일음력Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_기념일음력
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_라벨인쇄회사Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_라벨인쇄회사
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_라벨인쇄존칭Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_라벨인쇄존칭
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_메모Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_메모
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_사진주소Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_사진주소
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_입력일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_입력일
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_수정일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_수정일
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_주소전환회사Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_주소전환회사
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_특기연결1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_특기연결1
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_특기연결2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_특기연결2
            End Get
        End Property
    End Class

    Partial Public Class T_MemoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_id
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_제목Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_제목
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_본문Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_본문
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_메모철코드Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_메모철코드
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_입력일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_입력일
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_수정일Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_수정일
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_비밀글Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_비밀글
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property f_본문텍스트Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf_본문텍스트
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_MemoRow
            Get
                Return CType(Me.Rows(index),T_MemoRow)
            End Get
        End Property

        Public Event T_MemoRowChanging As T_MemoRowChangeEventHandler

        Public Event T_MemoRowChanged As T_MemoRowChangeEventHandler

        Public Event T_MemoRowDeleting As T_MemoRowChangeEventHandler

        Public Event T_MemoRowDeleted As T_MemoRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overloads Sub AddT_MemoRow(ByVal row As T_MemoRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overloads Function AddT_MemoRow( _
                    ByVal f_제목 As String,  _
                    ByVal f_본문 As String,  _
                    ByVal f_메모철코드 As String,  _
                    ByVal f_입력일 As String,  _
                    ByVal f_수정일 As String,  _
                    ByVal f_비밀글 As String,  _
                    ByVal f_본문텍스트 As String) As T_MemoRow
            Dim rowT_MemoRow As T_MemoRow = CType(Me.NewRow,T_MemoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, f_제목, f_본문, f_메모철코드, f_입력일, f_수정일, f_비밀글, f_본문텍스트}
            rowT_MemoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_MemoRow)
            Return rowT_MemoRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function FindByf_id(ByVal f_id As Integer) As T_MemoRow
            Return CType(Me.Rows.Find(New Object() {f_id}),T_MemoRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_MemoDataTable = CType(MyBase.Clone,T_MemoDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_MemoDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Friend Sub InitVars()
            Me.columnf_id = MyBase.Columns("f_id")
            Me.columnf_제목 = MyBase.Columns("f_제목")
            Me.columnf_본문 = MyBase.Columns("f_본문")
            Me.columnf_메모철코드 = MyBase.Columns("f_메모철코드")
            Me.columnf_입력일 = MyBase.Columns("f_입력일")
            Me.columnf_수정일 = MyBase.Columns("f_수정일")
            Me.columnf_비밀글 = MyBase.Columns("f_비밀글")
            Me.columnf_본문텍스트 = MyBase.Columns("f_본문텍스트")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub InitClass()
            Me.columnf_id = New Global.System.Data.DataColumn("f_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_id)
            Me.columnf_제목 = New Global.System.Data.DataColumn("f_제목", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_제목)
            Me.columnf_본문 = New Global.System.Data.DataColumn("f_본문", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_본문)
            Me.columnf_메모철코드 = New Global.System.Data.DataColumn("f_메모철코드", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_메모철코드)
            Me.columnf_입력일 = New Global.System.Data.DataColumn("f_입력일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_입력일)
            Me.columnf_수정일 = New Global.System.Data.DataColumn("f_수정일", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_수정일)
            Me.columnf_비밀글 = New Global.System.Data.DataColumn("f_비밀글", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_비밀글)
            Me.columnf_본문텍스트 = New Global.System.Data.DataColumn("f_본문텍스트", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf_본문텍스트)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnf_id}, true))
            Me.columnf_id.AutoIncrement = true
            Me.columnf_id.AutoIncrementSeed = -1
            Me.columnf_id.AutoIncrementStep = -1
            Me.columnf_id.AllowDBNull = false
            Me.columnf_id.Unique = true
            Me.columnf_제목.MaxLength = 100
            Me.columnf_본문.MaxLength = 536870910
            Me.columnf_메모철코드.MaxLength = 30
            Me.columnf_입력일.MaxLength = 12
            Me.columnf_수정일.MaxLength = 12
            Me.columnf_비밀글.MaxLength = 2
            Me.columnf_본문텍스트.MaxLength = 536870910
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function NewT_MemoRow() As T_MemoRow
            Return CType(Me.NewRow,T_MemoRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_MemoRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_MemoRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_MemoRowChangedEvent) Is Nothing) Then
                RaiseEvent T_MemoRowChanged(Me, New T_MemoRowChangeEvent(CType(e.Row,T_MemoRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_MemoRowChangingEvent) Is Nothing) Then
                RaiseEvent T_MemoRowChanging(Me, New T_MemoRowChangeEvent(CType(e.Row,T_MemoRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_MemoRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_MemoRowDeleted(Me, New T_MemoRowChangeEvent(CType(e.Row,T_MemoRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_MemoRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_MemoRowDeleting(Me, New T_MemoRowChangeEvent(CType(e.Row,T_MemoRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub RemoveT_MemoRow(ByVal row As T_MemoRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T_JusoRow
        Inherits Global.System.Data.DataRow

        Private tableT_Juso As T_JusoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_Juso = CType(Me.Table, T_JusoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_id() As Integer
            Get
                Return CType(Me(Me.tableT_Juso.f_idColumn), Integer)
            End Get
            Set
                Me(Me.tableT_Juso.f_idColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_그룹() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_그룹Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_그룹' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_그룹Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_그룹Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_그룹Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_그룹Null()
            Me(Me.tableT_Juso.f_그룹Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_성명() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_성명Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_성명' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_성명Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_성명Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_성명Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_성명Null()
            Me(Me.tableT_Juso.f_성명Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_직책() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_직책Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_직책' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_직책Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_직책Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_직책Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_직책Null()
            Me(Me.tableT_Juso.f_직책Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_회사명() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_회사명Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_회사명' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_회사명Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_회사명Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_회사명Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_회사명Null()
            Me(Me.tableT_Juso.f_회사명Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_부서() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_부서Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_부서' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_부서Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_부서Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_부서Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_부서Null()
            Me(Me.tableT_Juso.f_부서Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_회사전화() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_회사전화Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_회사전화' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_회사전화Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_회사전화Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_회사전화Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_회사전화Null()
            Me(Me.tableT_Juso.f_회사전화Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_자택전화() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_자택전화Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_자택전화' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_자택전화Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_자택전화Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_자택전화Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_자택전화Null()
            Me(Me.tableT_Juso.f_자택전화Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_휴대폰() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_휴대폰Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_휴대폰' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_휴대폰Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_휴대폰Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_휴대폰Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_휴대폰Null()
            Me(Me.tableT_Juso.f_휴대폰Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_팩스() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_팩스Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_팩스' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_팩스Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_팩스Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_팩스Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_팩스Null()
            Me(Me.tableT_Juso.f_팩스Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_홈페이지() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_홈페이지Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_홈페이지' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_홈페이지Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_홈페이지Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_홈페이지Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_홈페이지Null()
            Me(Me.tableT_Juso.f_홈페이지Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_이메일() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_이메일Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_이메일' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_이메일Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_이메일Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_이메일Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_이메일Null()
            Me(Me.tableT_Juso.f_이메일Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_생일() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_생일Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_생일' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_생일Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_생일Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_생일Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_생일Null()
            Me(Me.tableT_Juso.f_생일Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_기념일() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_기념일Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_기념일' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_기념일Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_기념일Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_기념일Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_기념일Null()
            Me(Me.tableT_Juso.f_기념일Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_회사우편() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_회사우편Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_회사우편' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_회사우편Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_회사우편Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_회사우편Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_회사우편Null()
            Me(Me.tableT_Juso.f_회사우편Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_회사주소1() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_회사주소1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_회사주소1' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_회사주소1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_회사주소1Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_회사주소1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_회사주소1Null()
            Me(Me.tableT_Juso.f_회사주소1Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_회사주소2() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_회사주소2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_회사주소2' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_회사주소2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_회사주소2Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_회사주소2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_회사주소2Null()
            Me(Me.tableT_Juso.f_회사주소2Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_자택우편() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_자택우편Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_자택우편' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_자택우편Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_자택우편Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_자택우편Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_자택우편Null()
            Me(Me.tableT_Juso.f_자택우편Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_자택주소1() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_자택주소1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_자택주소1' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_자택주소1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_자택주소1Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_자택주소1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_자택주소1Null()
            Me(Me.tableT_Juso.f_자택주소1Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_자택주소2() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_자택주소2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_자택주소2' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_자택주소2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_자택주소2Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_자택주소2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_자택주소2Null()
            Me(Me.tableT_Juso.f_자택주소2Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_사용자1() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_사용자1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_사용자1' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_사용자1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_사용자1Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_사용자1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_사용자1Null()
            Me(Me.tableT_Juso.f_사용자1Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_사용자2() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_사용자2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_사용자2' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_사용자2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_사용자2Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_사용자2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_사용자2Null()
            Me(Me.tableT_Juso.f_사용자2Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_사용자3() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_사용자3Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_사용자3' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_사용자3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_사용자3Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_사용자3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_사용자3Null()
            Me(Me.tableT_Juso.f_사용자3Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_사용자4() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_사용자4Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_사용자4' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_사용자4Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_사용자4Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_사용자4Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_사용자4Null()
            Me(Me.tableT_Juso.f_사용자4Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_사용자5() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_사용자5Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_사용자5' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_사용자5Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_사용자5Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_사용자5Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_사용자5Null()
            Me(Me.tableT_Juso.f_사용자5Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_사용자6() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_사용자6Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_사용자6' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_사용자6Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_사용자6Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_사용자6Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_사용자6Null()
            Me(Me.tableT_Juso.f_사용자6Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_생일음력() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_생일음력Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_생일음력' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_생일음력Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_생일음력Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_생일음력Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_생일음력Null()
            Me(Me.tableT_Juso.f_생일음력Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_기념일음력() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_기념일음력Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_기념일음력' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_기념일음력Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_기념일음력Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_기념일음력Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_기념일음력Null()
            Me(Me.tableT_Juso.f_기념일음력Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_라벨인쇄회사() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_라벨인쇄회사Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_라벨인쇄회사' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_라벨인쇄회사Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_라벨인쇄회사Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_라벨인쇄회사Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_라벨인쇄회사Null()
            Me(Me.tableT_Juso.f_라벨인쇄회사Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_라벨인쇄존칭() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_라벨인쇄존칭Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_라벨인쇄존칭' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_라벨인쇄존칭Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_라벨인쇄존칭Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_라벨인쇄존칭Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_라벨인쇄존칭Null()
            Me(Me.tableT_Juso.f_라벨인쇄존칭Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_메모() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_메모Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_메모' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_메모Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_메모Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_메모Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_메모Null()
            Me(Me.tableT_Juso.f_메모Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_사진주소() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_사진주소Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_사진주소' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_사진주소Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_사진주소Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_사진주소Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_사진주소Null()
            Me(Me.tableT_Juso.f_사진주소Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_입력일() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_입력일Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_입력일' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_입력일Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_입력일Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_입력일Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_입력일Null()
            Me(Me.tableT_Juso.f_입력일Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_수정일() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_수정일Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_수정일' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_수정일Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_수정일Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_수정일Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_수정일Null()
            Me(Me.tableT_Juso.f_수정일Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_주소전환회사() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_주소전환회사Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_주소전환회사' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_주소전환회사Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_주소전환회사Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_주소전환회사Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_주소전환회사Null()
            Me(Me.tableT_Juso.f_주소전환회사Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_특기연결1() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_특기연결1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_특기연결1' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_특기연결1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_특기연결1Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_특기연결1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_특기연결1Null()
            Me(Me.tableT_Juso.f_특기연결1Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_특기연결2() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Juso.f_특기연결2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_특기연결2' in table 'T_Juso' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Juso.f_특기연결2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_특기연결2Null() As Boolean
            Return Me.IsNull(Me.tableT_Juso.f_특기연결2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_특기연결2Null()
            Me(Me.tableT_Juso.f_특기연결2Column) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class T_JusoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_JusoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New(ByVal row As T_JusoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property Row() As T_JusoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T_MemoRow
        Inherits Global.System.Data.DataRow

        Private tableT_Memo As T_MemoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_Memo = CType(Me.Table, T_MemoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_id() As Integer
            Get
                Return CType(Me(Me.tableT_Memo.f_idColumn), Integer)
            End Get
            Set
                Me(Me.tableT_Memo.f_idColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_제목() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Memo.f_제목Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_제목' in table 'T_Memo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Memo.f_제목Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_제목Null() As Boolean
            Return Me.IsNull(Me.tableT_Memo.f_제목Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_제목Null()
            Me(Me.tableT_Memo.f_제목Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_본문() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Memo.f_본문Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_본문' in table 'T_Memo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Memo.f_본문Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_본문Null() As Boolean
            Return Me.IsNull(Me.tableT_Memo.f_본문Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_본문Null()
            Me(Me.tableT_Memo.f_본문Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_메모철코드() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Memo.f_메모철코드Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_메모철코드' in table 'T_Memo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Memo.f_메모철코드Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_메모철코드Null() As Boolean
            Return Me.IsNull(Me.tableT_Memo.f_메모철코드Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_메모철코드Null()
            Me(Me.tableT_Memo.f_메모철코드Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_입력일() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Memo.f_입력일Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_입력일' in table 'T_Memo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Memo.f_입력일Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_입력일Null() As Boolean
            Return Me.IsNull(Me.tableT_Memo.f_입력일Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_입력일Null()
            Me(Me.tableT_Memo.f_입력일Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_수정일() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Memo.f_수정일Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_수정일' in table 'T_Memo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Memo.f_수정일Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_수정일Null() As Boolean
            Return Me.IsNull(Me.tableT_Memo.f_수정일Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_수정일Null()
            Me(Me.tableT_Memo.f_수정일Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_비밀글() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Memo.f_비밀글Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_비밀글' in table 'T_Memo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Memo.f_비밀글Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_비밀글Null() As Boolean
            Return Me.IsNull(Me.tableT_Memo.f_비밀글Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_비밀글Null()
            Me(Me.tableT_Memo.f_비밀글Column) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property f_본문텍스트() As String
            Get
                Try
                    Return CType(Me(Me.tableT_Memo.f_본문텍스트Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f_본문텍스트' in table 'T_Memo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Memo.f_본문텍스트Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function Isf_본문텍스트Null() As Boolean
            Return Me.IsNull(Me.tableT_Memo.f_본문텍스트Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub Setf_본문텍스트Null()
            Me(Me.tableT_Memo.f_본문텍스트Column) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class T_MemoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_MemoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New(ByVal row As T_MemoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property Row() As T_MemoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
