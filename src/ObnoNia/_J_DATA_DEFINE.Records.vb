' Declares plain record structures, grouped in a partial module, that hold fan detail and info,
' extra fan models, fan cost tables and several other forms of row data with no logic of their
' own. Every field is public and each structure is a value type, so assigning one copies its
' scalar fields while array fields stay references shared by both copies. Array fields start as
' Nothing and must be sized with ReDim before use. Many measurements such as MMAQ, RPM, VOLT, HZ
' and WEIGHT are kept as Strings, so callers convert them before arithmetic.
Namespace ObnoNia
Partial Module _J_DATA_DEFINE
    ''' <summary>
    ''' FAN_IMAGE is Nothing in a freshly declared value and needs ReDim before any index is read or
    ''' written.
    ''' </summary>
    Structure _FAN_DETAIL
        Dim IDX As Integer
        Dim FAN_NAME As String  '명칭
        Dim COMBO_NAME As String
        Dim IMAGE_GROUP As Integer
        Dim IMAGE_NAME As String
        Dim IMAGE_NO As Integer
        Dim CURVE_NO As Integer
        Dim DRIVE As String
        Dim FRAME As String
        Dim SUB_COMBO_EXIST As Boolean
        Dim FAN_IMAGE() As Integer
        Dim MOTOR_VIEW As Boolean
        Dim FAN_TYPE As String
        Dim SHAFT_NO As Integer           '물차= 1 , 물대=2 , 전기차 , 전기대
        ''' <summary>
        ''' A single trailing As clause types every name in the list, so all three fields are
        ''' String.
        ''' </summary>
        Dim 흡입종류, Fan_DType, BearingTYPE As String
    End Structure

    ''' <summary>
    ''' The three price arrays 공조용표준단가, 건설용표준단가 and 옵션표준단가 start as Nothing and are sized
    ''' separately; nothing here ties their lengths together.
    ''' </summary>
    Structure _FAN_INFO
        Dim FanID As Integer
        Dim FanNo As Integer    '팬번호
        Dim FanInitial As String
        Dim FanName As String   '명칭
        Dim FanDNo As Integer    '팬번호
        Dim FanImageNo As Integer
        Dim FanImageNo_Direct As Integer
        Dim FanDName As String   '명칭
        Dim FanHNAME As String
        Dim FanAsmGrp As Integer  '콤보번호
        Dim FanAsmNo As Integer  '콤보번호
        Dim FanAsmName As String  ' 변수값 저장
        Dim ShaftNo As Integer           '물차= 1 , 물대=2 , 전기차 , 전기대
        Dim DISP_SEQ As Integer
        Dim USE_OK As Integer
        Dim Fan_Select As String    '선택모드
        Dim Image_name As String
        ''' <summary>
        ''' A String, unlike the Integer FanImageNo above; the two are separate fields and nothing
        ''' here keeps them in step.
        ''' </summary>
        Dim imageNo As String
        Dim tooltip As String
        Dim MOTOR As String
        Dim TOCHUL As String
        ''' <summary>
        ''' Casing and WHEEL are both String.
        ''' </summary>
        Dim Casing, WHEEL As String
        Dim FanDName_dft As String   '명칭
        Dim FanAsmName_dft As String  ' 변수값 저장
        Dim Fan_DType As String
        Dim FanImage_Name As String
        Dim OPTION_NO As Integer
        Dim 공조용표준단가() As String
        Dim 건설용표준단가() As String
        Dim 옵션표준단가() As String
        Dim DATA_SHEET_TYPE As Integer
        Dim DFT_CMM, DFT_MMAQ As Integer '제조사가 없는경우
    End Structure
    ''' <summary>
    ''' The four price fields are Integer, so assigning a Double rounds to the nearest whole number
    ''' with ties to even (2.5 becomes 2), while every field from MMAQ down is a String.
    ''' </summary>
    Structure _FAN_INFO_ETC
        Dim FanNo As Integer    '팬번호
        Dim Seq_No As Integer
        Dim Model_Name As String
        Dim CMM As Integer
        Dim Description As String
        Dim DATA_SHEET As String
        Dim 구입가격 As Integer
        Dim 판매가격 As Integer
        Dim 옵션구입가격 As Integer
        Dim 옵션판매가격 As Integer
        Dim MODEL_DFT As Integer
        Dim MMAQ As String
        Dim DB As String
        Dim RPM As String
        Dim VOLT As String
        Dim HZ As String
        Dim POLE As String
        Dim WATT As String
        Dim WEIGHT As String
        Dim AMPHERE As String
        Dim DIA As String
        Dim WIDTH As String
        Dim HEIGHT As String
    End Structure

    ''' <summary>
    ''' FAN_SUB holds structures, so FAN_SUB(i).IDX = 5 changes the array element in place, but
    ''' copying FAN_SUB(i) into a local and changing the local leaves the array untouched.
    ''' </summary>
    Structure _FAN_TYPE_DEFINE
        Dim FAN_NAME() As String
        Dim FAN_SUB() As _FAN_DETAIL
        ''' <summary>
        ''' Two-dimensional; ReDim Preserve can only grow its last dimension.
        ''' </summary>
        Dim SUB_COMBO(,) As String
        Dim NOW_FAN_NAME As String
        Dim NOW_SUB_COMBO As Integer
        Dim NOW_IMAGE_NO As Integer
        Dim NOW_IDX As Integer
        Dim CHECBOX_NO As Integer
        Dim COMBO_NO As Integer
        Dim COMBO_TEXT As String
        Dim TURBO_TEXT As String
        Dim TOCHUL_NO As Integer    '토출
        Dim MOTOR_NO As Integer     '모터
        Dim Fan_DType As String
    End Structure
    Structure _FanCost_OPTION_NAME_DEFINE
        Dim FanName As String   '명칭
        Dim FanDName As String   '명칭
        Dim FanAsmName As String  ' 변수값 저장
        Dim OPTION_() As String
    End Structure
    ''' <summary>
    ''' 금액 and the two-dimensional OPTION_ stay unsized until ReDim.
    ''' </summary>
    Structure _FanCost_T_DEFINE
        Dim 단가구분 As String
        Dim FanName As String   '명칭
        Dim FanDName As String   '명칭
        Dim FanAsmName As String  ' 변수값 저장
        Dim 사이즈 As String
        Dim 금액() As Double
        Dim OPTION_(,) As String
    End Structure
    Structure _J_ETC_FAN_T
        Dim MAKER As String
        Dim MODEL As String
        ''' <summary>
        ''' CMM and CMH are both Double, while every field on the next two lines is a String.
        ''' </summary>
        Dim CMM, CMH As Double
        Dim 견적단가, 매입단가, 실행단가, 재질 As String
        Dim MMAQ, DB, RPM, VOLT, HZ, POLE, WEIGHT, WATT, AMPHERE, DIA, WIDTH, HEIGHT As String
        Dim VAL() As String  '항목수만큼 UBOUND엔터
    End Structure

    ''' <summary>
    ''' Most fields are Strings; 견적_금액 and 실행_금액 are Doubles and 견적_옵션_금액 and 모터_금액 are unsized
    ''' Double arrays.
    ''' </summary>
    Structure _견적서_자동검색
        Dim 견적서번호 As String
        Dim Revision As String
        Dim LINE_NO As Integer
        Dim 장비번호 As String
        Dim 품명 As String
        Dim FAN_SIZE As String
        Dim 모터크기 As String
        Dim CMM_UNIT As String
        Dim CMM_INPUT As String
        Dim MMAQ_UNIT As String
        Dim MMAQ_INPUT As String
        Dim EA As String
        Dim 단가 As String
        Dim 금액 As String
        Dim REMARK As String
        Dim FAN_모델 As String
        Dim 흡입형태 As String
        Dim KW As String
        Dim HP As String
        Dim HP_UNIT As String
        Dim 모터타입 As String
        Dim POLE As String
        Dim HZ As String
        Dim MOTOR_EDIT As String
        Dim AT_MAX As String
        Dim AT_MAX_VALUE As String
        Dim DDL_DDH_ As String
        Dim 재질 As String
        Dim DOBLE_CMM As String
        Dim DOBLE_MMAQ As String
        Dim DOUBLE_FAN As Boolean
        Dim 자동검색_OK As Integer
        Dim PrjNo As Integer
        Dim 토출 As String
        Dim 모터 As String
        Dim CMM As Double
        Dim 도면번호 As String
        Dim 장비종류 As Integer
        Dim 베인담파 As Boolean
        Dim 도장 As String
        Dim 색상 As String
        Dim 용도 As String
        Dim 설치위치 As String
        Dim 효율소음중량 As String
        Dim 액세서리 As String
        Dim 팬 As String
        Dim 비고 As String
        Dim 검색결과 As String
        Dim 옵션 As String
        Dim 암카 As Integer
        Dim 추천유속 As String
        Dim 검증_날개 As String

        Dim 견적_금액 As Double
        Dim 견적_옵션_금액() As Double
        Dim 실행_금액 As Double
        Dim 실행_옵션_금액 As Double
        Dim 모터_금액() As Double

        Dim 소음시트 As Boolean
        Dim SHEET As Integer
        Dim DWG As Integer   ''분리형 DWG 용
        ''' <summary>
        ''' A nested structure held by value, copied along with the outer record.
        ''' </summary>
        Dim _분리형_계산자료_DWG As _분리형_계산자료_ '' 20130426 추가
        Dim 벨트검색_직결처리 As Integer '' 20150623 추가
    End Structure

    ''' <summary>
    ''' Every field is a String, including counts and amounts such as 대수 and 금액.
    ''' </summary>
    Structure _견적서일괄등록_
        Dim 견적서번호 As String
        Dim Revision As String
        Dim NO As String
        Dim 송풍기형식 As String    '송풍기분류 + 흡입형태 + ^ + Fan Size HERE
        Dim 흡입형태 As String
        Dim 모터타입 As String
        Dim FAN_SIZE As String
        Dim HP As String
        Dim POLE As String
        Dim 풍량 As String
        Dim CMM_UNIT As String
        Dim 정압 As String
        Dim MMAQ_UNIT As String
        Dim 대수 As String  '단 수 + " SET"
        Dim 금액 As String
        Dim 비고 As String
        Dim 도면생성 As String
        Dim 승인서류 As String

    End Structure
    Structure _견적서일괄등록_테스트
        Dim 견적서번호 As String
        Dim Revision As String
        Dim LINE_NO As Integer
        Dim 단가 As String
        Dim 금액 As String
        Dim 장비번호 As String
        Dim 품명 As String
        Dim FAN_SIZE As String
        Dim 흡입형태 As String
        Dim HP As String
        Dim HP_UNIT As String
        Dim CMM_UNIT As String
        Dim CMM_INPUT As String
        Dim MMAQ_UNIT As String
        Dim MMAQ_INPUT As String
        Dim EA As String
        Dim 모터타입 As String
        Dim POLE As String
    End Structure
    Structure _기술의뢰서_T_DEFINE
        Dim 접수번호 As String
        Dim 작성자 As String
        Dim 작성일자 As String
        Dim 요청일자 As String
        Dim 업체명 As String
        Dim 현장명 As String
        Dim 고객명 As String
        Dim 고객연락처 As String
        Dim 고객이메일 As String
        Dim 첨부서류 As String
        Dim 담당자 As String
        Dim 접수일자 As String
        Dim 처리완료일자 As String
        Dim 구분 As String
        Dim 특기사항 As String
        Dim 도면번호 As String
        Dim 기타사항 As String
    End Structure
    ''' <summary>
    ''' COST is a two-dimensional Double array and OPTION_ a one-dimensional String array, both
    ''' unsized until ReDim.
    ''' </summary>
    Structure _모타금액_RECORD
        Dim MAKER As String
        Dim HP As Double
        Dim KW As Double
        Dim IS_OPTION As Boolean
        Dim OPTION_() As String  'RPM 포함
        Dim COST(,) As Double

    End Structure
    Structure _송풍기_회전_T_DEFINE
        ''' <summary>
        ''' Both names are String; the three arrays below are independent and unsized.
        ''' </summary>
        Dim 출구방향, 모터방향 As String
        Dim 출구방향_변경() As String
        Dim 모터방향_변경() As String
        Dim REMARK() As String
    End Structure
    ''' <summary>
    ''' All fields are text except the Integers FAN_NO, 자동생성 and 시트생성.
    ''' </summary>
    Structure _주문서_자동생성
        Dim 주문서번호 As String
        Dim 발주처 As String
        Dim 현장명 As String
        Dim 주문일련번호 As String
        Dim FanName As String   '명칭
        Dim FanDName As String   '명칭
        Dim FanAsmName As String  ' 변수값 저장
        Dim FAN_NO As Integer    '팬번호
        Dim 품명 As String
        Dim 옥내외 As String
        Dim 수량 As String
        Dim 방향 As String
        Dim 풍량 As String
        Dim 정압 As String   '정압 + "mmAq"
        Dim 온도 As String   '온도 + "℃"
        Dim HP As String   'HP + "HP"
        Dim P As String
        Dim V As String    ''모터 전압 "V"
        Dim HZ As String    ''모터 주파수 "HZ"
        Dim 사양 As String   '책갈피 항목명 : KK   -  FanInitial + FanDNo + FanAsmNo
        Dim 케이싱 As String
        Dim 임펠라 As String
        Dim 축 As String
        Dim 작성자 As String
        Dim 설계담당자 As String   ''보고서 자동완성 설계담당자 쓰던거 쓰겠음.
        Dim 작성일 As String   ''현재날짜
        Dim PAINT1 As String
        Dim PAINT2 As String
        Dim 자동생성 As Integer
        Dim 시트생성 As Integer
        Dim 도면번호 As String
        Dim 장비번호 As String
        Dim 출구방향 As String
        Dim 모터방향 As String
        Dim 표준도면 As String
        Dim 비고 As String
        Dim 결과 As String

        ''' <summary>
        ''' 적용도면 and 방진코드 are both String.
        ''' </summary>
        Dim 적용도면, 방진코드 As String

    End Structure

End Module
End Namespace
