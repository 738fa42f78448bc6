Imports System.Math

Namespace ObnoNia
Partial Module _GS_DATA_Define


    Public Structure 베지어스플라인정보
        Dim X_PT As Double 'X좌표(풍량)
        Dim Y_PT As Double 'Y좌표(정압)
        Dim Y1_PT As Double 'Y좌표(전압)
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 축동력 As Double
        Dim RPM As Double
        Dim 정압효율 As Double
        Dim 전압 As Double '성능곡선에서 I.D FAN 인경우 전압을 계산을 하는 경우가 있어야한다.[25-05-30]
        Dim 전압효율 As Double
        Dim Set정압 As Double '(인입대역등)에서 설정된 정압
        Dim 동압 As Double
        Dim 공기동력전압 As Double
        Dim 공기동력정압 As Double
        Dim 소음 As Double
        Dim 유량률 As Double
        Dim TQ As Double    '(토오크)*(회전수)
        ''' <summary>
        ''' These tolerance arrays start as Nothing until assigned. Copying this structure copies
        ''' only the array references, so both copies share the same bands.
        ''' </summary>
        Dim 정압_TOLL_UPPER() As Double
        Dim 정압_TOLL_DOWN() As Double
        Dim 전압_TOLL_UPPER() As Double
        Dim 전압_TOLL_DOWN() As Double
        Dim 축동력_톨러런스 As Double
        Dim 정압효율_톨러런스 As Double
        Dim 전압효율_톨러런스 As Double
    End Structure

    Public Structure 임시자료
        '------------------------------------------------타겟으로 사용하지는 않음.
        '중간의 계산후 소숫점 4째 확장된 풍량으로 결과는 확정하나, 계산이력으로 관리하여 비교목적으로 사용하였음.

        Dim 풍량지정 As Double ' 엑셀 결과 내역 들어있음.
        Dim 정압지정 As Double ' 엑셀 결과 내역 들어있음.
        Dim 풍량 As Double ' 엑셀 결과 내역 들어있음.
        Dim 정압 As Double ' 엑셀 결과 내역 들어있음.
        Dim 정압_OLD As Double ' 엑셀 결과 내역 들어있음.
        Dim 축동력 As Double ' 엑셀 결과 내역 들어있음.

        Dim Max출구유속 As Double '굴뚝가능 여부를 확인하기위한 항목이다. 엑셀 결과 내역 들어있음.
        Dim SYSTEM정압 As Double ' 엑셀 결과 내역 들어있음.
        '--------------------------------------------------
        Dim LIMIT_풍량(,) As Double
        Dim LAST_DIF As Double
        Dim LAST_RPM As Double '추가
    End Structure

    ''' <summary>
    ''' Fields are Single, so Double results stored here keep only about seven significant digits.
    ''' </summary>
    Public Structure 카다로그_생성
        Dim 풍량 As Single
        Dim 정압 As Single
        Dim 축동력 As Single
        Dim 소음 As Single
        Dim RPM As Single
        Dim 정압_LAST As Single '디스크로 성능곡선을 구할때 테이블이 없으면 가장나중 정압이 검색되므로 축동력이 0인 경우에는 설정값보다 크면안된다. 이 값은 비교용으로 사용될것이다.
    End Structure

    Structure 홈페이지_자료
        Dim NO As Integer
        Dim 자료그룹 As String
        Dim 자료명 As String
        Dim 자료설명 As String
        Dim 화일명 As String
        Dim 등록일 As String
        Dim 등록담당자 As String
        Dim 다운로드 As Integer
    End Structure

End Module
End Namespace
