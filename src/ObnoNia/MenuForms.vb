Namespace ObnoNia
''' <summary>
''' Screens the main menu opens that have no content of their own in this program: each is a plain
''' window with the menu entry's title.
''' </summary>
Public Class frm_User_Manager
    Inherits Form
    ''' <summary>
    ''' Each constructor in these forms only sets Text. There is no InitializeComponent call and no
    ''' controls, so the window opens empty at the default Form size.
    ''' </summary>
    Public Sub New()
        Me.Text = "사용자관리"
    End Sub
End Class

''' <summary>
''' The leading underscore is part of the type name, and callers must use it exactly as declared.
''' </summary>
Public Class _frm_CODE_관리
    Inherits Form
    Public Sub New()
        Me.Text = "CODE_T 관리"
    End Sub
End Class

''' <summary>
''' Adds no handlers or overrides, so all behavior, including closing, comes from Form.
''' </summary>
Public Class frm_DB_표준커브일괄생성
    Inherits Form
    Public Sub New()
        Me.Text = "표준 특성커브 일괄생성"
    End Sub
End Class

Public Class frm_비표준커브생성
    Inherits Form
    Public Sub New()
        Me.Text = "비표준특성커브관리"
    End Sub
End Class

Public Class frm_US_홈페이지자료등록
    Inherits Form
    Public Sub New()
        Me.Text = "홈페이지자료실관리"
    End Sub
End Class

Public Class frm_US_홈페이지_견적확인
    Inherits Form
    Public Sub New()
        Me.Text = "견적요청확인"
    End Sub
End Class

Public Class frm_US_홈페이지_AS확인
    Inherits Form
    Public Sub New()
        Me.Text = "AS 요청확인"
    End Sub
End Class

Public Class frm_SA_수주출하관리
    Inherits Form
    Public Sub New()
        Me.Text = "수주출하관리"
    End Sub
End Class

Public Class frm_SA_출하_매출확인
    Inherits Form
    Public Sub New()
        Me.Text = "출하및계산서확인"
    End Sub
End Class

Public Class frm_SA_입찰및현설
    Inherits Form
    Public Sub New()
        Me.Text = "입찰및현성일정관리"
    End Sub
End Class

''' <summary>
''' This is a separate type from frm_SA_입찰및현설 above, although only its caption differs.
''' </summary>
Public Class frm_SA_입찰및현설_일정등록
    Inherits Form
    Public Sub New()
        Me.Text = "입찰및현설일정등록"
    End Sub
End Class

Public Class frm_SA_단가관리
    Inherits Form
    Public Sub New()
        Me.Text = "단가관리"
    End Sub
End Class

Public Class frm_CO_월별개인일정
    Inherits Form
    Public Sub New()
        Me.Text = "월별일정확인"
    End Sub
End Class

Public Class frm_SA_거래처별미납현황
    Inherits Form
    Public Sub New()
        Me.Text = "업체별미납현황"
    End Sub
End Class

Public Class frm_SA_월별미납현황
    Inherits Form
    Public Sub New()
        Me.Text = "월별미납현황"
    End Sub
End Class

Public Class frm_SA_영업부출고지역AS통계
    Inherits Form
    Public Sub New()
        Me.Text = "영업부출고/지역/AS통계"
    End Sub
End Class

Public Class frm_QA_고객불만일정관리
    Inherits Form
    Public Sub New()
        Me.Text = "AS처리일정"
    End Sub
End Class

''' <summary>
''' Users see the caption text, which is set here regardless of what the class name suggests.
''' </summary>
Public Class frm_SA_고객불만_휴무
    Inherits Form
    Public Sub New()
        Me.Text = "AS팀업무일정"
    End Sub
End Class

Public Class frm_QA_검수일정관리
    Inherits Form
    Public Sub New()
        Me.Text = "검수일정관리"
    End Sub
End Class

''' <summary>
''' The same pattern applies as above; comparing test curves needs no code here because the form has
''' no content.
''' </summary>
Public Class frm_QA_시험성적서_커브비교하기
    Inherits Form
    Public Sub New()
        Me.Text = "TEST 특성 비교하기"
    End Sub
End Class

Public Class frm_QA_고객불만통계
    Inherits Form
    Public Sub New()
        Me.Text = "고객불만통계"
    End Sub
End Class

Public Class frm_QA_3S_MANAG
    Inherits Form
    Public Sub New()
        Me.Text = "3정 5S 평가관리"
    End Sub
End Class

Public Class frm_DE_기술의뢰서일정관리
    Inherits Form
    Public Sub New()
        Me.Text = "기술의뢰서일정"
    End Sub
End Class

Public Class frm_DE_NS_커브생성
    Inherits Form
    Public Sub New()
        Me.Text = "NS 커브생성및 확인"
    End Sub
End Class

Public Class frm_MA_발주서등록
    Inherits Form
    Public Sub New()
        Me.Text = "발주등록"
    End Sub
End Class

Public Class frm_자재코드관리
    Inherits Form
    Public Sub New()
        Me.Text = "자재코드관리"
    End Sub
End Class

''' <summary>
''' To add another screen of this kind, declare a Form subclass whose constructor sets Text.
''' </summary>
Public Class frm_CO_공용문서관리
    Inherits Form
    Public Sub New()
        Me.Text = "부서별공용문서"
    End Sub
End Class
End Namespace
