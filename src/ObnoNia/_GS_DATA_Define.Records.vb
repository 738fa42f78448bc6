Imports System.ComponentModel

Namespace ObnoNia
Partial Module _GS_DATA_Define
    ''' <summary>
    ''' Members take the implicit values 0 to 6 in the order listed, so AIR_FOIL is 0, TURBO is 2
    ''' and MIXED_BLOWER is 6. Inserting a member in the middle shifts every later value. Any number
    ''' already stored in an Integer field, such as FAN_DIRECTION_MOTOR_RECORD.FanType or
    ''' 검색정보.FanType, would then map to a different member.
    ''' </summary>
    Public Enum FAN_TYPE
        AIR_FOIL
        SIROCCO
        TURBO
        PLENUM
        TURBO_BLOWER
        DUCT_IN_LINE
        MIXED_BLOWER
    End Enum

    ''' <summary>
    ''' Pairs a POLE and HZ with a list of speeds. RPM is unsized and stays Nothing until ReDim
    ''' gives it bounds, so RPM.Length or RPM(0) on a fresh instance throws. Copying the structure
    ''' copies POLE and HZ but leaves both copies pointing at the same RPM array.
    ''' </summary>
    Public Structure Direct_FanInfo
        Dim POLE As Integer
        Dim HZ As Integer
        Dim RPM() As Integer
    End Structure

    ''' <summary>
    ''' Every field is text, including the sizes, so a value must be parsed before any arithmetic.
    ''' Val("1200mm") gives 1200 because Val stops at the first character it cannot read. _SoundInfo
    ''' keeps its size fields as Double instead. Save starts as False and the strings start as
    ''' Nothing.
    ''' </summary>
    Public Structure _Noise_SheetInfo
        Dim Save As Boolean

        Dim tbLength As String
        Dim tbWidth As String
        Dim tbHeight As String

        Dim tbThickness As String
        Dim cboAntiNoise As String
        Dim cboMaterial As String

        Dim tbDemperX As String
        Dim tbDemperY As String
    End Structure

    ''' <summary>
    ''' Action is an unsized String array and stays Nothing until ReDim. A copy of this structure
    ''' shares the same Action array rather than getting its own.
    ''' </summary>
    Public Structure Version_UP_Struct
        Dim Version As String
        Dim Seq_No As String
        Dim Action_Type As String
        Dim Action() As String
        Dim FILE_NO As Double
    End Structure

    ''' <summary>
    ''' cbo_Maker, cbo_Model, cbo_Delta1 and cbo_delta2 repeat _ResultInfo fields of the same names
    ''' and the same String type, so they copy across one by one. The txt fields are strings, while
    ''' _IsoInfo keeps Base, Bracket, Concrete, Size1 and Size2 as Integer. Moving a value between
    ''' them needs a conversion: Val("12.7") gives 12.7, and CInt then rounds it to 13.
    ''' </summary>
    Public Structure _Aiti_SheetInfo
        Dim Save As Boolean

        Dim cbo_Maker As String
        Dim cbo_Model As String
        Dim cbo_Delta1 As String
        Dim cbo_delta2 As String

        Dim txtQty As String
        Dim txtBaseWeight As String
        Dim txtBktWeight As String
        Dim txtConcWeight As String
        Dim txtSize1 As String
        Dim txtSize2 As String
    End Structure

    ''' <summary>
    ''' Six text fields and no Save flag, unlike the sheet structures around it, so nothing here
    ''' records whether the entry was stored.
    ''' </summary>
    Public Structure _TestSheetInfo_History
        Dim 출력일 As String
        Dim 출력자 As String
        Dim 화면이미지 As String
        Dim 출력이미지1 As String
        Dim 출력이미지2 As String
        Dim 출력이미지3 As String
    End Structure

    ''' <summary>
    ''' Save starts as False on a new instance. The speeds and voltages are twenty separate numbered
    ''' fields, not arrays, so code must name each one and cannot loop over them by index.
    ''' </summary>
    Public Structure _TestSheetInfo
        Dim Save As Boolean
        Dim PRINT_DATE As String
        Dim Test_Temp As String

        ''' <summary>
        ''' Integer speeds hold no fractions. Assigning 1449.5 through CInt rounds to the even
        ''' neighbour and stores 1450, while 1448.5 stores 1448.
        ''' </summary>
        Dim Test_RPM0 As Integer
        Dim Test_RPM1 As Integer
        Dim Test_RPM2 As Integer
        Dim Test_RPM3 As Integer
        Dim Test_RPM4 As Integer
        Dim Test_RPM5 As Integer
        Dim Test_RPM6 As Integer
        Dim Test_RPM7 As Integer
        Dim Test_RPM8 As Integer
        Dim Test_RPM9 As Integer

        ''' <summary>
        ''' Doubles, unlike the Integer speeds above, so voltages keep their decimal part.
        ''' </summary>
        Dim Test_VOLT0 As Double
        Dim Test_VOLT1 As Double
        Dim Test_VOLT2 As Double
        Dim Test_VOLT3 As Double
        Dim Test_VOLT4 As Double
        Dim Test_VOLT5 As Double
        Dim Test_VOLT6 As Double
        Dim Test_VOLT7 As Double
        Dim Test_VOLT8 As Double
        Dim Test_VOLT9 As Double

        Dim FanSerial As String
        Dim TestTube As String
        Dim VoltETC As String
        Dim VoltETC1 As String

        Dim RatedAmpare As String
        Dim RatedAmpare1 As String
        Dim Cycle As String
        Dim MortorSerialNo As String

        Dim MotorEfficeincy As String
        Dim PowerFactor As String
        Dim MotorManufacturer As String
        Dim BeltYeul As String
        Dim BeltType As String
        Dim FanPulley As String
        Dim MotorPulley As String
        Dim BeltSize As String
        Dim Coupling As String

        Dim FanNoise1 As String
        Dim FanNoise2 As String
        Dim FanNoise3 As String
        Dim PulleyNoise1 As String
        Dim PulleyNoise2 As String
        Dim PulleyNoise3 As String
        Dim NoiseLevel As String
        Dim FanNoise4 As String
        Dim PulleyNoise4 As String

        Dim tbCMM As String
        Dim tbmmAq As String
        Dim tbKW As String

        Dim tbSet_Temp As String
        Dim tB_DRPM As String
        Dim tB_RPM As String
        ''' <summary>
        ''' CB_20, CB_AT, tbSet_Temp, CB_RPM and tB_RPM repeat the fields of _Graph_SheetInfo with
        ''' the same names and types, so those five copy directly between the two sheets.
        ''' </summary>
        Dim CB_20 As Boolean
        Dim CB_AT As Boolean
        Dim CB_RPM As Boolean
        Dim TestVolt As String

        Dim TEST_SETTING As String

        Dim HZ_EDIT As String
        Dim MODEL_NAME_EDIT As String
        ''' <summary>
        ''' PeakPoint is an Integer while the matching PeakCMM is text. Keeping the two in step
        ''' takes a conversion each way.
        ''' </summary>
        Dim PeakPoint As Integer '최고 효율점
        Dim PeakCMM As String

    End Structure

    ''' <summary>
    ''' 변위량 is the only fractional field. Count, Base, Bracket, Concrete, Size1 and Size2 are
    ''' Integer, so a size such as 12.5 cannot be kept as given.
    ''' </summary>
    Public Structure _IsoInfo
        Dim PrjNo As Integer
        Dim SAVE As Boolean
        Dim EnterpriseName As String
        Dim Model As String
        Dim 변위량 As Double
        Dim Count As Integer
        Dim Base As Integer
        Dim Bracket As Integer
        Dim Concrete As Integer
        Dim Size1 As Integer
        Dim Size2 As Integer
        Dim ResultModel As String
        Dim FanCod As String
    End Structure

    ''' <summary>
    ''' After Save, the five fields are the same set that _TestSheetInfo declares, with the same
    ''' names and types.
    ''' </summary>
    Public Structure _Graph_SheetInfo
        Dim Save As Boolean
        Dim CB_20 As Boolean
        Dim CB_AT As Boolean
        Dim tbSet_Temp As String
        Dim CB_RPM As Boolean
        Dim tB_RPM As String
    End Structure

    ''' <summary>
    ''' The size fields are Doubles here, while _Noise_SheetInfo keeps its sizes as strings. SOUND1
    ''' and SOUND2 are unsized and stay Nothing until ReDim. A structure copy shares both arrays
    ''' with the original.
    ''' </summary>
    Public Structure _SoundInfo
        Dim PrjNo As Integer
        Dim 길이 As Double
        Dim 폭 As Double
        Dim 높이 As Double
        Dim 흡입댐퍼가로 As Double
        Dim 흡입댐퍼세로 As Double
        Dim 케이싱두께 As Double
        Dim 케이싱재질 As String
        Dim 흡음재종류 As String
        Dim Save As Boolean
        Dim SOUND1() As Double
        Dim SOUND2() As Double
    End Structure

    ''' <summary>
    ''' The bearing fields and Type are text, and the diameters and lengths are Doubles. Save starts
    ''' as False.
    ''' </summary>
    Public Structure _ShaftInfo
        Dim PrjNo As Integer
        Dim HalfBearingNumber As String
        Dim BearingNumber As String
        Dim CenterBearingNumber As String
        Dim BearingJiJiDae As String
        Dim Type As String
        Dim LowLength As Double
        Dim 팬호칭경 As Double
        Dim 팬유효피치경 As Double
        Dim 모터호칭경 As Double
        Dim 모터유효피치경 As Double
        Dim LengthA As Double
        Dim LengthB As Double
        Dim LengthC As Double
        Dim 평균직경 As Double
        Dim 풀리측직경 As Double

        Dim Save As Boolean
    End Structure

    ''' <summary>
    ''' Mixes plain values with display text. For example, Capacity is a Double while cboCMM, cboCMH
    ''' and cbommAq are strings.
    ''' </summary>
    Public Structure _BasicInfo
        Dim PrjNo As Integer
        Dim Location As String
        Dim Capacity As Double
        Dim tbCapacityH As Double
        Dim tbCapacityM As Double
        Dim Temperature As Double
        Dim TempCheck As String
        Dim PressureDish As Double
        Dim PressureSuct As Double
        Dim ExitDirection As String
        Dim ExitDirectionFig As Integer
        Dim MotorPosition As String
        Dim 제작방식 As String
        Dim 제작옵션 As String
        Dim FanType As String
        Dim FanTypeNo As String
        Dim FanTypeDetail As String
        Dim FanTypeImage As String
        Dim VanePressureRevision As String
        Dim ModelInfo As Boolean
        Dim ResultInfo As Boolean
        Dim IGTRUE As Boolean
        Dim IGValue As Double
        Dim IGPercent As Double
        ''' <summary>
        ''' When RESULTINFO.cbUnitPrint is 1, DrawCurveGrid_축동력표시배율 prints cboCMM as the first flow
        ''' caption exactly as stored. It wraps cboCMH and cbommAq in square brackets. For any other
        ''' cbUnitPrint value the grid prints its own fixed captions and ignores these three fields.
        ''' </summary>
        Dim cboCMH As String
        Dim cboCMM As String
        Dim tbPressDish As Double
        Dim tbPressSUCT As Double
        Dim cbommAq As String
        Dim FANNo As Integer
        Dim Paint As String
        Dim Paint_1 As String
        Dim NONE_AMCA As Integer
        Dim PLENUM_QTY As String
    End Structure

    Public Structure _ProjectInfo
        '기본 프로젝트 정보
        Dim PrjSTS As Boolean           '프로젝트번호 가져가면은 true     
        Dim PrjNo As Integer            '프로젝트번호               EX) 1
        Dim Customer As String                  '거래처
        Dim Customer_Disp As String			'거래처표기명
        Dim PrjName As String                   '프로젝트명
        Dim Location As String
        Dim SiteName As String                  '설치장소                   EX) Brdining
        Dim EquipNo As String                   '장비번호                   EX) 1
        Dim UserName As String
        Dim EquipName As String                 '장비명                     EX) SA-9000B
        Dim WorkDate As Date                    '작업일자
        Dim Qty As Integer
        Dim Qty_StandBy As Integer
        Dim Prepared As String                  '작성자
        Dim Checked As String                   '검토자
        Dim Approved As String
        Dim Remark As String                    '비고
        Dim Reference As String                 '참고사항
        Dim Modified As Boolean                 '수정여부
        ''' <summary>
        ''' A String field that shares its name with the FAN_TYPE enum. Inside this structure the
        ''' name means the field, so storing an enum member here gives its name as text:
        ''' FAN_TYPE.TURBO becomes "TURBO".
        ''' </summary>
        Dim FAN_TYPE As String
        Dim AUTO_DWG As Integer
        Dim DWG_STD_FILE_NAME As String
        Dim DWG_WORK_FILE_NAME As String
    End Structure

    ''' <summary>
    ''' SUB_ is an unsized array of _HELP_SUB and stays Nothing until ReDim. Copying a _HELP_MASTER_
    ''' shares the same sub-entries, so a change through one copy shows through the other.
    ''' </summary>
    Public Structure _HELP_MASTER_
        Dim IDX As Integer
        Dim TITLE As String
        Dim IMAGE As String
        Dim FILE_SIZE As Integer
        Dim SUB_() As _HELP_SUB
    End Structure

    ''' <summary>
    ''' Holds a rectangle as X, Y, H, W, with height before width. Code that fills these by position
    ''' must keep that order.
    ''' </summary>
    Public Structure _HELP_SUB
        Dim X As Integer
        Dim Y As Integer
        Dim H As Integer
        Dim W As Integer
        Dim SUBJECT As String
        Dim REMARK As String
    End Structure

    ''' <summary>
    ''' The grid drawing reads three fields of this record through RESULTINFO: 풍량사양점, 축동력MAX and
    ''' cbUnitPrint.
    ''' </summary>
    Public Structure _ResultInfo
        Dim PrjNo As Integer            '프로젝트번호               EX) 1
        Dim Model As Double             '모델번호
        Dim ModelName As String         '모델명	
        Dim 풍량 As Double                           '풍량                       EX) 58800
        Dim 풍량입력 As Double						 '풍량입력                   EX) Q370
        ''' <summary>
        ''' Sets the x of the rated-point markers: GX + 풍량사양점 × ScaleX − OrgX. For example, GX 120,
        ''' ScaleX 3, OrgX 0 and 풍량사양점 100 place both markers at x = 420.
        ''' </summary>
        Dim 풍량사양점 As Double
        Dim 정압 As Double                           '정압                       EX) 780
        ''' <summary>
        ''' Unsized, so it is Nothing until ReDim. Copying the record shares this array.
        ''' </summary>
        Dim 정압입력() As Double                     '전압입력                   EX) 800,1400 
        Dim 정압변환 As Boolean			'TRUE시 변환 FALSE시 환산
        Dim 정압효율 As Double
        'EX) 780
        Dim 전압 As Double                           '전압                       EX) 780
        Dim 전압입력단위 As Double
        Dim Air_10330 As Double
        Dim 전압효율 As Double                       '효율                       EX) 70.96
        Dim 공기동력 As Double
        Dim 축동력 As Double                         '축동력                     EX) 56.45
        ''' <summary>
        ''' Sets the height of the shaft-power marker as GY − 축동력MAX × ScaleY × 축동력배율. For example,
        ''' GY 500, ScaleY 2, 축동력배율 1 and 축동력MAX 40 put it at y = 420.
        ''' </summary>
        Dim 축동력MAX As Double                         '최대 축동력
        Dim 회전수 As Integer                        '회전수                     EX) 625
        Dim 회전수1 As Integer						'출력용 회전수
        Dim PowerTransOption As Double
        Dim 출구유속 As Double                       '출구유속                   EX) 1100.23
        Dim 한계회전수 As Double                     '한계회전수                 EX) 726
        Dim 소음 As Double                           '소음1                  EX) 94.14
        Dim 소음보정 As Double
        Dim Vane As Double
        Dim TestTube As Double
        Dim 흡입구경 As Double						 '흡입구경					 EX) 500
        Dim 흡입구단면적 As Double					 '흡입구단면적
        Dim 흡입구속도 As Double					 '흡입구속돔				 EX) 700

        ''TESTSHEET
        Dim 출구치수 As String						 '출구치수					EX) 500
        Dim 출구X As String
        Dim 출구Y As String
        Dim 출구단면적 As Double
        Dim 날개경 As Double                         '날개경
        Dim 출구속도 As Double						 '출구속도					EX) 900.25
        Dim 사용한계회전수 As Double
        Dim MotorHP As Double                        '전동기(HP)                 EX) 75
        ''' <summary>
        ''' Inside this structure MotorKW names this one Double, not the module-level MotorKW()
        ''' array. Code reaches this field only through a _ResultInfo instance.
        ''' </summary>
        Dim MotorKW As Double
        Dim MotorP As Integer                        '전동기(P)                  EX) 4
        Dim Cycle As Integer
        Dim Phase As Integer
        Dim Voltage As Integer
        Dim Voltage2 As Integer
        Dim DriverDataType1 As String
        Dim DriverDataType2 As String
        Dim DriverDataType3 As String
        Dim Insulation As String
        Dim TempRise As String				'온도상승
        Dim 모터효율 As String
        Dim 모터제조업체 As String

        Dim Casing As String
        Dim Impeller As String
        Dim Boss As String
        Dim Housing As String
        Dim Shaft As String
        Dim BasePlate As String
        Dim ExpansionJointMat As String			'방진고무재질
        Dim IsolatorBase As String
        Dim LubricationType As String
        Dim LubricationCooling As String
        Dim Fan As Double                            'Fan                        EX) 56.45
        Dim Driver As Double                         'Driver                     EX) 56.45
        Dim DamperIn As String
        Dim DamperTypeIn As String
        Dim DamperOut As String
        Dim DamperTypeOut As String
        Dim Base As String
        Dim IsolatorType As String
        Dim PowerTrans As String
        Dim SuctionFilter As String
        Dim Silencer As String
        Dim ShaftSeal As String
        Dim Canvas As String
        Dim CasingSplit As String
        Dim cboOption As String

        Dim ExpansionJoint As String
        Dim BearingSupport As String

        Dim Amphere As String
        Dim Amphere220 As String
        Dim Amphere380 As String
        Dim Amphere440 As String
        Dim SpGravty As Double
        Dim cbo공기 As String
        Dim 공기압력 As Double
        Dim MotorRPM As Double
        Dim Motor효율 As Double
        Dim Motor역률 As Double
        Dim Motor풀리최소직경 As Double
        Dim Confirm As Integer

        Dim Non_NameValue As String '추천모델 
        Dim cbo_Maker As String
        Dim cbo_Model As String
        Dim cbo_Delta1 As String
        Dim cbo_delta2 As String

        Dim IGGane As Double
        Dim GD As Double 'Inertia Constant           '파이프그라인 계수   EX) 500  
        Dim Direct As String

        Dim 회전수수정 As Integer
        Dim 한계회전수수정 As Integer
        Dim cboTrans As String
        Dim cbWheelType As String
        Dim cbDirect As String
        Dim Fan_DType As String  '직결일경우 (Ｂ, Ｄ, Ｂ1, Ｂ5, Ｂ7)
        Dim Test_Tube As Double      '테스트 튜브 많이 사용되기에 
        Dim cboBearing1 As String
        Dim cboBearing2 As String
        Dim cboBearing3 As String
        Dim cboBearing4 As String
        Dim tbDIASuct As String
        Dim tbAreaSuct As String
        Dim tbSpeedSuct As String
        Dim tbDimDish As String
        Dim tbAreaDish As String
        Dim tbSpeedArea As String

        Dim tbFanWeight As String
        Dim tbDrvWeight As String
        Dim tbTotalWeight As String
        Dim tbDinamicWeight As String

        ''' <summary>
        ''' The grid drawing tests only for the value 1. Then it converts pressure and flow labels
        ''' by the unit ratios and takes its captions from BASICINFO. Zero or any other value keeps
        ''' the raw numbers with the fixed [CMM], [㎜Aq] and [㎥/hr] captions.
        ''' </summary>
        Dim cbUnitPrint As Integer
        Dim 날개각도 As Double

        Dim AllCurve As Integer 'AllCurve 현재 팬타입 커브 model 번호에 따라서 찍어주기
        ''한계점 한계점 안찍기용
        Dim LIMIT_DISPLAY As Integer
    End Structure

    ''' <summary>
    ''' Plain holder for the signed-in user. LOGIN_YES starts as False, and the DB_ flags start at
    ''' 0.
    ''' </summary>
    Public Structure _GS_USER_INFO
        Dim USER_ID As String           '사번
        Dim USER_NAME As String         '이름
        Dim COMPANY As String           ''소속
        Dim POSITION As String          '직급
        Dim PASSWORD As String          '패스워드
        Dim DEPT_NAME As String         'DEPT_NAME
        Dim TEL As String               '전화
        Dim HP As String               '전화
        Dim MAIL_ADDR As String               '이메일
        Dim LAST_LOGIN As String               '마지막로그인
        Dim USE_FLAG As Integer
        Dim DB_DESIGN As Integer
        Dim DB_USER As Integer
        Dim DB_DEVELOP As Integer
        Dim DB_AGENCY As Integer
        Dim LOGIN_YES As Boolean 'TRUE면 로그인 성공
    End Structure

    Public Structure _ERPCODE
        Dim 코드그룹 As String
        Dim CODE As String
        Dim 코드명칭 As String
        Dim 참고1 As String
        Dim 참고2 As String
        Dim 참고3 As String
        Dim 참고4 As String
        Dim 참고5 As String
        Dim 참고6 As String
    End Structure

    Public Structure SYSTEM_MSG_RECORD
        Dim MSG_NO As String
        Dim DATE_START As String
        Dim DATE_END As String
        Dim MSG_TITLE As String
        Dim BT_GSIN As Integer
        Dim BT_GSOUT As Integer
        Dim MSG_IMAGE As String
        Dim MSG_IMAGE_SERVER As String
        Dim MSG_FILE As String
        Dim MSG_FILE_SERVER As String
        Dim MSG_CONTENTS As String
    End Structure

    ''' <summary>
    ''' VALUE is unsized and shared between copies.
    ''' </summary>
    Public Structure WORK_ITEM_CODE_T_RECORD
        Dim CODE_NAME As String
        Dim SEQ_NO As Integer
        Dim SEQ_TYPE As String
        Dim VALUE() As String
    End Structure
    ''' <summary>
    ''' STORE_CODE is unsized and shared between copies, while ITEM_PRICE is a Double.
    ''' </summary>
    Public Structure WORK_ITEM_T_RECORD
        Dim ITEM_CODE As String
        Dim ITEM_NAME As String
        Dim STORE_CODE() As String
        Dim ITEM_PRICE As Double
        Dim REAMRK As String
    End Structure

    Public Structure WORK_STOCK_T_RECORD
        Dim STORE_CODE As String
        Dim ITEM_CODE As String
        Dim ITEM_STOCK As Integer
        Dim ITEM_SAFE_QTY As Integer
    End Structure

    Public Structure _SYSTEM_UPDATE_RECORD
        Dim DATE_ As String
        Dim FULL_NAME As String
        Dim FILE_NAME As String
        Dim FILE_DIR As String
        Dim LOCAL_FILE As String
        Dim APP_PATH As String
    End Structure


    '전동기 데이터 리스트

    Public Structure FAN_DIRECTION_MOTOR_RECORD
        ''' <summary>
        ''' An Integer, so a FAN_TYPE member stored here keeps only its number: SIROCCO is stored as
        ''' 1.
        ''' </summary>
        Dim FanType As Integer
        Dim Model As Double
        Dim 날개각도 As Integer
        Dim HZ As Integer
        Dim POLE As Integer
        Dim KW As Double
        Dim RPM As Integer

    End Structure


    ''' <summary>
    ''' The counts 정압갯수 and 풍량갯수 are Doubles, so they can hold fractions. 호수 and 모델번호 are text even
    ''' where they look numeric.
    ''' </summary>
    Public Structure _AMCA_CATALOG
        Dim CAT_NO As String                    '카탈로그 번호
        Dim CAT_NAME As String                  '카탈로그 이름
        Dim 송풍기종류 As String                 '송풍기 종류: SIROCCO
        Dim 흡입방법 As String                  '흡입방법: DUCTED/FREE
        Dim 호수 As String                      '호수 EX) Model15~6-PZ -> 6
        Dim 모델번호 As String                   '모델번호 EX) Model15~6-PZ -> PZ
        Dim 성능자료 As String
        Dim 소음자료 As String
        Dim 날개경 As Double           '날개경 EX) Model25~1.00-PZ -> 1.00
        Dim 토출X As Double                     '토출구치수
        Dim 토출Y As Double                       '토출구 Y 치수
        Dim 시작정압 As Double
        Dim 최대정압 As Double
        Dim 정압갯수 As Double
        Dim 풍량갯수 As Double
        Dim RPM As Double
        Dim 작성일 As Double
    End Structure
    ''' <summary>
    ''' Most quantities here, such as rho, RPM and 시작풍량, are stored as strings and must be parsed
    ''' before use. Only the range fields at the end are numeric: four Doubles and two Integers.
    ''' </summary>
    Public Structure AMCA_MASTER
        Dim AMCA_NO As String                   'AMCA_NO
        Dim MODEL As String                     'MODEL
        Dim 검사업체 As String                  '검사업체
        Dim 검사일 As String                    '검사일
        Dim FAN모델 As String
        Dim 시험규격_성능 As String
        Dim 시험형식_성능 As String
        Dim TESTNO_성능 As String
        Dim 시험규격_소음 As String
        Dim 설치형식_소음 As String
        Dim TESTNO_소음 As String
        Dim 검사담당 As String
        Dim InletArea_dia_inch As String    'InletArea_dia_inch
        Dim InletArea_dia_mm As String
        Dim rho As String
        Dim Pb As String
        Dim RPM As String
        Dim SHR As String
        Dim blade As String
        Dim RPM_SOUND As String
        Dim 시작풍량 As String
        Dim 최대풍량 As String
        Dim 효율선갯수 As String

        Dim 풍량단위 As String
        Dim 정압단위 As String
        Dim 축동력단위 As String
        Dim 풍량눈금갯수 As String
        Dim 정압눈금갯수 As String
        Dim 축동력눈금갯수 As String
        Dim 암카단위기준 As String

        Dim 풍량사용구간시작 As Double
        Dim 풍량사용구간종료 As Double
        Dim 풍량시작_CMS As Double
        Dim 풍량종료_CMS As Double
        Dim 풍량시작_PT As Integer
        Dim 풍량종료_PT As Integer

        ''' <summary>
        ''' Each of these is a single string here, while SplineInfo_Direct_curve declares fields of
        ''' the same names as arrays.
        ''' </summary>
        Dim 효율표시포인트 As String
        Dim 효율표시_PT As String

    End Structure

    ''' <summary>
    ''' Has the same field names and types, in the same order, as _AMCA_CURVE. The two are still
    ''' separate types, and each field must be copied across on its own.
    ''' </summary>
    Public Structure _AMCA_SEARCH
        Dim AMCA_NO As Integer                   'AMCA_NO
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 축동력 As Double
        Dim 전압 As Double
        Dim 동압 As Double
        Dim KP As Double
        Dim ETAT As Double
        Dim ETAS As Double
        Dim X As Double
        Dim Z As Double
    End Structure

    Public Structure _AMCA_CURVE
        Dim AMCA_NO As Integer                   'AMCA_NO
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 축동력 As Double
        Dim 전압 As Double
        Dim 동압 As Double
        Dim KP As Double
        Dim ETAT As Double
        Dim ETAS As Double
        Dim X As Double
        Dim Z As Double
    End Structure

    ''' <summary>
    ''' AMCA_NO is a String here and in _AMCA_소음 but an Integer in _AMCA_SEARCH and _AMCA_CURVE.
    ''' Matching records across them needs a conversion: CInt("12") gives 12, and a non-numeric key
    ''' throws.
    ''' </summary>
    Public Structure _AMCA_성능
        Dim AMCA_NO As String                   'AMCA_NO
        Dim NO As Double
        Dim Pt As Double
        Dim Pv As Double
        Dim Ps As Double
        Dim Q As Double
        Dim H As Double
        Dim Kp As Double
        Dim etat As Double
        Dim etas As Double
    End Structure

    ''' <summary>
    ''' Eight band levels are named from 63 to 8K, each double the one before. The last three fields
    ''' are separate values stored beside the bands.
    ''' </summary>
    Public Structure _AMCA_소음
        Dim AMCA_NO As String                   'AMCA_NO
        Dim NO As Double
        Dim S_63 As Double
        Dim S_125 As Double
        Dim S_250 As Double
        Dim S_500 As Double
        Dim S_1K As Double
        Dim S_2K As Double
        Dim S_4K As Double
        Dim S_8K As Double
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim lwa As Double
    End Structure

    ''' <summary>
    ''' MOTOR_HP, MOTOR_KW and MOTOR_POLE are text. MODEL is also text here, while other records
    ''' keep Model as a Double.
    ''' </summary>
    Public Structure FanInfo
        Dim FanTypeNo As String						'PZ타입 1
        Dim FanTypeName As String				'PZ타입Name
        Dim FanNo As Integer							'호수
        Dim FanDetailNo As Integer						'특수도우 31
        ''' <summary>
        ''' The grid drawing compares this with a fixed text when it places the pressure marker, so
        ''' the comparison is exact and case-sensitive.
        ''' </summary>
        Dim FanDetailName As String						'특수도우 Name
        Dim FanImageNo As Integer							'PZ-1 1 BCUT-2 6
        Dim FanImageGroup As Integer							'PZ 5-3 BCUT 4
        Dim ImageName As String						'Image
        Dim ShaftIndex As Integer							'ShaftIndex
        Dim FanModelName As String						'FanModelName
        Dim FanHNAME As String						 'HNAME
        Dim RPM_ONLY As Boolean
        Dim ANGLE As String
        Dim Fan_DType As String
        Dim MODEL As String
        Dim MODEL_NAME As String
        Dim MODEL_NAME_1 As String
        Dim MOTOR As String
        Dim FANINFO_NO As Integer
        Dim MOTOR_HP As String
        Dim MOTOR_KW As String
        Dim MOTOR_POLE As String
    End Structure

    '#################################################################################################
    '####################################  한글 DWG 형식에서사용 ################################
    '#################################################################################################
    Public Structure _자동생성도면
        Dim 도면번호 As String
        Dim 주문서번호 As String
        Dim 주문서일련번호 As String
        Dim 거래처 As String
        Dim 호수 As String
        Dim 풍량 As String
        Dim 정압 As String
        Dim 온도 As String
        ''' <summary>
        ''' The brackets only let the name be written as an identifier. Code uses the field as plain
        ''' HP.
        ''' </summary>
        Dim [HP] As String
        Dim p As String
        Dim Hz As String
        Dim Volt As String
        Dim RPM As String
        Dim IP등급 As String
        Dim MOTOR_DIR As String
        Dim 방진종류 As String
        Dim F_BEARING As String
        Dim M_BEARING As String

        Dim EQUIP_NO As String
        Dim PROJECT As String
        Dim DRIVER As String


        Dim 댐퍼 As String
        Dim 조인트 As String
        Dim IVD As String
        Dim DAMPER As String
        Dim JOINT_POSITION As String

        Dim SILENCER As String
        Dim ISOL_TYPE As String

        Dim 보호방식 As String
        Dim 송풍기 As String   'PZ
        Dim 구동방식 As String   'Belt
        Dim 제작방식 As String   '표준
        Dim 크기 As String   '7-3
        Dim 재질 As String   'SS
        Dim 전동기용량 As String   '50
        Dim 극수 As String   '10p
        Dim POLE As String   '10p
        Dim 프레임 As String   '???
        Dim 출구방향 As String   '출구방향 A
        Dim 전동기위치 As String   '0
        Dim 베어링종류 As String   '양구
        Dim 방진재종류 As String   '0
        Dim 표준도면 As String   'PZ-ST-ST-7.3-SS
        Dim 표준도면폴더 As String   '  D:\SGDwg\98
        Dim 표준도면명 As String   'PZ-ST-ST-7.3-SS.dwg
        Dim 저장폴더 As String
        Dim 작성자 As String
        Dim 작성일 As String

        Dim PrjNo As Integer
        Dim 비고 As String
        Dim 참고 As String
        Dim 도면대장등록 As Boolean
        Dim AUTODWG As Boolean
        Dim REVISION As String

        Dim OUT_TYPE As Double
        ''' <summary>
        ''' A nested structure, not a reference, so copying a _자동생성도면 copies all eighteen Doubles
        ''' inside it as well.
        ''' </summary>
        Dim _분리형_계산자료_DWG As _분리형_계산자료_
        Dim MOTOR_사급 As Boolean

    End Structure


    ''' <summary>
    ''' Search results keep 회전수 as a Double. Moving it into an Integer field such as _ResultInfo.회전수
    ''' rounds to the even neighbour, so 624.5 becomes 624 and 625.5 becomes 626.
    ''' </summary>
    Public Structure 검색정보
        Dim 추천 As String      '추천 모델

        Dim Model As Double     '모델번호
        Dim FanType As Integer '팬타입
        Dim Modelno As Double   '기종번호
        Dim 풍량 As Double      '풍량
        Dim 정압 As Double      '정압
        Dim 풍량입력 As Double     '풍량입력
        Dim 정압입력 As Double     '정압입력
        Dim 정압효율 As Double
        Dim 전압 As Double      '전압
        Dim 전압효율 As Double  '효율
        Dim 축동력 As Double    '축동력
        Dim 축동력표시 As Double '축동력
        Dim 동압 As Double      '동압
        Dim 회전수 As Double   '회전수
        Dim 회전수1 As Double  '회전수표기 소수점
        Dim 출구유속 As Double  '출구유속
        Dim 한계회전수 As Double    '한계회전수
        Dim 소음 As Double
        Dim 소음보정 As Double
        Dim 팬중량 As Double
        Dim 날개중량 As Double
        Dim 모터HP As Double
        Dim 모터KW As Double
        Dim MotorP As Integer
        Dim 날개경 As Double
        Dim 날개깃수 As Integer
        Dim 풍량사양점 As Double
        Dim X As Double
        Dim Y As Double
        Dim SEARCHRPM As Double
        Dim SEARCHCount As Integer
        Dim CurveCount As Integer
        Dim Vane As Double
        Dim IGGane As Double '파이프그라인
        Dim GD As Double 'Inertia Constant           '파이프그라인 계수   EX) 500  
        Dim Test_Tube As Double

        Dim SelectModel As Integer

        Dim 방진갯수 As Integer '방진블록 갯수

        ''' <summary>
        ''' Both spline lists are unsized arrays and stay Nothing until ReDim. Copies of a 검색정보
        ''' share them.
        ''' </summary>
        Dim VSplineData() As 베지어스플라인정보
        Dim VTSplineData() As 베지어스플라인정보
        Dim 날개각도 As Double

        Dim AMCA_성능 As String
        Dim AMCA_소음 As String

        Dim RPM_ONLY As Boolean

        Dim MODEL_NAME As String
        Dim POLE_HZ_KW_RPM As String
        ''' <summary>
        ''' Two-dimensional and unsized, so ReDim must give both bounds, for example ReDim
        ''' LIMIT_PT(1, 9). ReDim Preserve can then change only the last bound.
        ''' </summary>
        Dim LIMIT_PT(,) As Double
        Dim DIRECT_RPM_BIYOOL As Double
        ''' <summary>
        ''' Unsized and shared between copies, while 직결RPM below is a single Integer.
        ''' </summary>
        Dim DIRECT_RPM() As Double
        Dim 직결RPM As Integer

        Dim MARK_AMCA As Integer
        Dim MARK_HIGH As Integer
    End Structure

    Public Structure MIN_MAX_정압_전압_STRUCT
        Dim 최소값 As Double
        Dim 최대값 As Double
        Dim MAX풍량 As Double
        Dim MIN풍량 As Double
        Dim MAX전압 As Double
        Dim MIN전압 As Double
        Dim MAX축동력 As Double
        Dim MIN축동력 As Double
        Dim MAX소음 As Double
        Dim MIN소음 As Double

        Dim MARGINE_LR As Single                                'X축 확대 배율(만개 관련)
        Dim MARGINE_UP As Single                                'HEIGHT
        Dim MARGINE_DOWN As Single
        Dim MARGINE_LRLEFT As Single
        Dim MARGINE_LRRIGHT As Single

        ''' <summary>
        ''' Doubles, like the ScaleX and ScaleY parameters of the grid drawing, while GX and GY
        ''' below are Singles like its GX and GY. The values therefore pass without conversion.
        ''' </summary>
        Dim SCALEX As Double                            'SCALEX
        Dim SCALEY As Double                            'SCALEY

        Dim HEIGHT_T As Single                          'HEIGHT
        Dim HEIGHT As Single                          'HEIGHT
        Dim WIDTH As Single                             'WIDTH
        Dim WIDTH_T As Single                             'WIDTH

        Dim GX As Single
        Dim GY As Single
        Dim CMS As String                       'cms 단위 
        Dim PT As String                        'pt 단위
        Dim BKW As String                       'BKW 동력
        ''' <summary>
        ''' CMS_, PT_ and BKW_ are unsized String arrays beside the single strings CMS, PT and BKW.
        ''' </summary>
        Dim CMS_() As String
        Dim PT_() As String
        Dim SCALE_축동력 As Double
        Dim SCALE소음 As Double
        Dim BKW_() As String
    End Structure

    ''' <summary>
    ''' 풍량 is an Integer here but a Double in _ResultInfo. Copying 58800.6 across stores 58801, and
    ''' the fraction is lost.
    ''' </summary>
    Public Structure PrjData
        Dim PrjNo As Integer
        Dim Model As Double                          '모델번호                   EX) 2
        Dim 풍량 As Integer                          '풍량                       EX) 58800
        Dim 정압 As Double                           '정압                       EX) 780
        Dim 출구정압 As Double         '정압
        Dim 흡입구정압 As Double               '흡입구정압
        Dim 전압효율 As Double                       '효율                       EX) 70.96
        Dim 축동력 As Double                         '축동력                     EX) 56.45
        Dim 회전수 As Integer                        '회전수                     EX) 625
        Dim 회전수1 As Integer                        '회전수(소수점)
        Dim PowerTransOption As Double
        Dim 출구유속 As Double                       '출구유속                   EX) 1100.23
        ''' <summary>
        ''' An Integer here, while _ResultInfo and 검색정보 keep 한계회전수 as a Double, so copying it across
        ''' rounds.
        ''' </summary>
        Dim 한계회전수 As Integer                     '한계회전수                 EX) 726
        Dim 소음 As Double                           '소음1                      EX) 94.14
        Dim 소음보정 As Double                      '소음2                      EX) 98.64
        Dim Vane As Double
        Dim TestTube As Integer
        Dim 흡입구경 As Double                       '흡입구경
        Dim 흡입구단면적 As Double                       '흡입구단면적
        Dim 흡입구속도 As Double                       '흡입구속돔

        '''TESTSHEET
        Dim 출구치수 As String                       '출구치수
        Dim 출구단면적 As Double                       '출구부단면적
        Dim 출구속도 As Double                       '출구속도                   EX) 900.25
        Dim 사용한계회전수 As Double
        Dim MotorHP As Double                        '전동기(HP)                 EX) 75
        Dim MotorP As Integer                        '전동기(P)                  EX) 4
        Dim Fan As Double                            'Fan                        EX) 56.45
        Dim Driver As Double                         'Driver                     EX) 56.45
        Dim PowerTrans As String                     'PowerTrans                 EX) Belt
        Dim 설치위치 As String                       '설치위치
        Dim 온도조건 As String
        Dim 온도 As Double
        Dim FanExtType As String '팬출구방향 1
        Dim MotorPos As String '모터위치 1
        Dim MotorImage As String 'HIN FILE NAME
    End Structure

    ''' <summary>
    ''' X, Y and RPM are strings, while XX, YY, dBA and dBA_CHK are unsized Double arrays. Each
    ''' array is Nothing until ReDim and is shared between copies.
    ''' </summary>
    Public Structure PT_DATA_STRUCT
        Dim DATA As Double
        Dim X As String
        Dim Y As String
        Dim RPM As String
        Dim XX() As Double
        Dim YY() As Double
        Dim dBA() As Double
        Dim dBA_CHK() As Double
        Dim CNT As Integer
    End Structure

    Public Structure SoundETC
        Dim 전체표면적 As Double
        Dim 흡음재면적 As Double
        Dim 날개깃수 As Double
        Dim 날개고유주파수 As Double
        Dim 합성소음레벨 As Double
    End Structure

    ''' <summary>
    ''' All three are Doubles, so LINE_CNT can hold a fractional count.
    ''' </summary>
    Public Structure GRID_LINE_RECORD
        Dim MAX_VALUE As Double     '최대값
        Dim LINE_CNT As Double      '줄수
        Dim LINE_VALUE As Double    '칸수
    End Structure

    Public Structure _ModelInfo
        Dim PrjNo As Integer            '프로젝트번호               EX) 1
        Dim Sno As Integer				'SNo
        Dim ModelNo As Double           '모델번호		
        Dim 풍량 As Double              '풍량                       EX) 58800
        Dim 정압 As Double              '정압                       EX) 780
        Dim 전압효율 As Double          '효율                       EX) 70.96
        Dim 축동력 As Double            '축동력                     EX) 56.45
        Dim MotorHP As Double           '전동기(HP)                 EX) 75
        Dim 회전수 As Integer           '회전수                     EX) 625
        Dim 출구유속 As Double          '출구유속                   EX) 1100.23
        Dim 한계회전수 As Double        '한계회전수                 EX) 726
        Dim Noise1 As Double            '소음1                  EX) 94.14
        Dim Noise여유 As Double         '소음여유                   EX) 4.50
        ''' <summary>
        ''' The only Integer apart from PrjNo, Sno and 회전수. The rest are Doubles.
        ''' </summary>
        Dim 날개깃수 As Integer
    End Structure
    Public Structure _Doc_Struct
        Dim P_CODE As String
        Dim DOC_CODE As String
        Dim SEQ_NO As String
        Dim FILE_CODE As String
        Dim FILE_NAME As String
        Dim FILE_EXT As String
        ''' <summary>
        ''' PROP is unsized and stays Nothing until ReDim.
        ''' </summary>
        Dim PROP() As String
    End Structure

    ''' <summary>
    ''' Each of the three axes, X, Y and Y1, has a position array, a value array and one scale
    ''' factor. The arrays are unsized and are shared when the structure is copied.
    ''' </summary>
    Public Structure GraphControlBox
        Dim X_POS() As Double
        Dim X_VALUE() As Double
        Dim X_SCALE As Double
        Dim Y_POS() As Double
        Dim Y_VALUE() As Double
        Dim Y_SCALE As Double
        Dim Y1_POS() As Double
        Dim Y1_VALUE() As Double
        Dim Y1_SCALE As Double
    End Structure

    Public Structure GraphControlVar
        Dim 풍량배율 As Double
        ''' <summary>
        ''' The flow step. The grid labels step i with 풍량표시 × i and, on the second row, with 풍량표시 ×
        ''' i × 60. For example, 50 gives 150 and 9000 at i = 3, before any unit ratio.
        ''' </summary>
        Dim 풍량표시 As Double
        ''' <summary>
        ''' The pressure step. Ticks 1 to 7 are labelled 정압표시 × i, so 50 gives 50 up to 350.
        ''' </summary>
        Dim 정압표시 As Double
        ''' <summary>
        ''' The shaft-power step. The grid prints eight labels, i × 축동력표시, all in one format that
        ''' has as many decimals as the longest of them. For example, 0.5 gives 0.5 to 4.0 in the
        ''' format "0.0", and a whole step such as 2 gives the format "#0".
        ''' </summary>
        Dim 축동력표시 As Double
        Dim 정압배율 As Double
        Dim 축동력배율 As Double
        Dim 소음배율 As Double
        Dim 소음표시 As Double
        Dim 소음최대 As Double
        Dim 소음간격 As Double
        Dim 소음최저 As Double
        Dim 소음칸수 As Double

        ''' <summary>
        ''' The pressure marker sits at GY − PressSet × ScaleY × 정압배율. For example, PressSet 100,
        ''' ScaleY 2 and 정압배율 1 put it 200 units above GY.
        ''' </summary>
        Dim PressSet As Double
        Dim ShaftSet As Double
        Dim MAX축동력 As Double
        Dim MAX정압 As Double
        Dim MAX풍량 As Double

        Dim SETTING As Boolean
        Dim 축동력표시배율 As Boolean
        Dim 축동력_눈금갯수 As Integer
        Dim 정압_눈금갯수 As Integer
        Dim 풍량_눈금갯수 As Integer

        Dim GRAPH_UPPER As Double

        ''' <summary>
        ''' These four are Object, so they take any value boxed. Arithmetic on them is late-bound
        ''' and fails at run time if a stored value is not numeric.
        ''' </summary>
        Dim GX As Object
        Dim GY As Object
        Dim ScaleX As Object
        Dim ScaleY As Object
        Dim RPM_CENTER As Double
        ''' <summary>
        ''' Unsized and shared between copies of the structure.
        ''' </summary>
        Dim RPM_DISP() As Double
        Dim RPM_ON As Boolean

        Dim Y1_눈금갯수 As Integer
        Dim Y_눈금갯수 As Integer
        Dim X_눈금갯수 As Integer

        Dim X_축보정 As Double
        Dim Y_축보정 As Double
        Dim Y1_축보정 As Double

        Dim X표시 As Double
        Dim Y표시 As Double
        Dim Y1표시 As Double

        Dim MAX_Y1 As Double
        Dim MAX_Y As Double
        Dim MAX_X As Double
        Dim Y_배율 As Double
        Dim Y1_배율 As Double


    End Structure

    ''' <summary>
    ''' Faninfo_No is one string, while Faninfo_No_ARRAY is an unsized Integer array that stays
    ''' Nothing until ReDim.
    ''' </summary>
    Public Structure _OPTION_RECORD
        Dim OPTION_NO As String
        Dim OPTION_NAME As String
        Dim Damper_In As String
        Dim Damper_Out As String

        Dim Joint As String
        Dim Joint_Position As String

        Dim Silencer As String
        Dim Filter As String
        Dim Packing As String
        Dim CasingSplit As String

        Dim Material_Casing As String
        Dim Material_Wheel As String
        Dim Material_Boss As String
        Dim Material_Shaft As String
        Dim Material_BR_Base As String
        Dim Material_BR_Housing As String
        Dim Material_Flexible As String
        Dim Material_IsolatorBase As String
        Dim Material_isolator As String
        Dim Material_IsolPart As String

        Dim Material_IsolMaker As String
        Dim Material_IsolDelta1 As String
        Dim Material_IsolDelta2 As String

        Dim Faninfo_No As String
        Dim Faninfo_No_ARRAY() As Integer
    End Structure

    ''' <summary>
    ''' Every field after SAVE is text, so the numbers on this sheet must be parsed before use.
    ''' </summary>
    Public Structure _GraphSys_SheetInfo
        Dim SAVE As Boolean

        Dim D_CMH As String
        Dim D_mmAq As String
        Dim D_RPM As String
        Dim R_CMH As String

        Dim R_mmAq As String
        Dim R_RPM As String
        Dim U_CMH As String
        Dim U_mmAq As String
        Dim RUN_RPM As String

        Dim R_VOLT As String
        Dim R_A As String
        Dim RUN_A As String
        Dim tbKW As String
        Dim SysTem_Doc_Str As String
    End Structure

    ''' <summary>
    ''' One curve point with four Doubles. SplineInfo_Direct_curve keeps a list of these.
    ''' </summary>
    Public Structure SplineInfo
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 축동력 As Double
        Dim 효율 As Double
    End Structure
    ''' <summary>
    ''' SplineData and the three 효율표시 arrays are unsized, so each needs ReDim before use. A copy of
    ''' the structure shares all four arrays.
    ''' </summary>
    Public Structure SplineInfo_Direct_curve
        Dim SplineData() As SplineInfo
        Dim ANGLE As Double
        Dim MotorP As Double
        '직결일경우 임시사용
        Dim RPM As Double '3500
        Dim 효율표시포인트() As String
        Dim 효율표시_PT() As String
        Dim 효율표시_PT_DISP() As Double
        Dim MODEL_NAME As String
    End Structure

    '###########################################################################################
    '#################################### DWG 형식변환 ####################################
    '###########################################################################################
    Public Structure _분리형_기초자료_
        ''' <summary>
        ''' Its five fields match the first five of _분리형_계산자료_ by name and type. The two are still
        ''' distinct types, so values move across field by field.
        ''' </summary>
        Dim MODEL As Double
        Dim FB As Double
        Dim FLANGE As Double
        Dim JANNEL_H As Double
        Dim JANNEL_W As Double
    End Structure

    ''' <summary>
    ''' All eighteen fields are Doubles, so the structure holds no references. Any copy, including
    ''' the ones nested in _자동생성도면 and _도면내용변환내용, is fully independent.
    ''' </summary>
    Public Structure _분리형_계산자료_
        Dim MODEL As Double
        Dim FB As Double
        Dim FLANGE As Double
        Dim JANNEL_H As Double
        Dim JANNEL_W As Double
        Dim FL As Double
        Dim J As Double
        Dim GAP As Double
        Dim W As Double
        Dim E As Double
        Dim D As Double
        Dim CNT As Double
        Dim A As Double
        Dim B As Double
        Dim C As Double
        Dim F As Double
        Dim H As Double
        Dim 축간거리 As Double
    End Structure

    Public Structure _커브데이타_생성
        Dim FanType As Integer
        Dim No As Integer
        Dim Model As Double
        Dim X As Double
        Dim Y As Double
        Dim RPM As Double
        Dim 날개경 As Double
        Dim 사용유무 As Boolean
    End Structure

    ''' <summary>
    ''' The module array _견적서_공종_REC() holds these records. Each one carries its own unsized
    ''' sub-list 공종명_SUB, which stays Nothing until ReDim.
    ''' </summary>
    Public Structure _견적서_공종
        Dim 공종명 As String
        Dim 공종명_SUB() As String
    End Structure

    Public Structure _견적서_표시내용
        Dim 표시내용 As String
        Dim POSITION As Integer
        Dim 표시할내용 As String
    End Structure

    ''' <summary>
    ''' OUT_TYPE, _분리형_계산자료_DWG and MOTOR_사급 repeat the last three fields of _자동생성도면 with the same
    ''' types, so those three copy directly between the two.
    ''' </summary>
    Public Structure _도면내용변환내용
        Dim B As String
        Dim C As String
        Dim D As String
        Dim E As String
        Dim K As String 'K는 댐퍼 유무
        Dim F As String
        Dim G As String
        Dim H As String
        Dim I As String 'I는 베어링 유무
        Dim J As String
        Dim L As String
        Dim M As String
        Dim N As String
        Dim O As String
        Dim P As String
        Dim Q As String
        Dim R As String
        Dim S As String
        Dim T As String '구동방식 TEXT
        Dim U As String
        Dim HP As String
        Dim PU As String
        Dim IB As String
        Dim SH As String
        Dim BO As String
        Dim IM As String
        Dim CA As String
        Dim HO As String
        Dim ISS As String
        Dim 수량 As String
        Dim 색상 As String
        Dim 좌우대칭 As String
        Dim OUT_TYPE As Double
        Dim _분리형_계산자료_DWG As _분리형_계산자료_
        Dim MOTOR_사급 As Boolean
        Dim FAN_NAME As String
    End Structure

    ''' <summary>
    ''' The header and the rows in _장비일람표_SUB share prjNo as an Integer, which lets the two be
    ''' matched on that one field.
    ''' </summary>
    Public Structure _장비일람표_HEAD
        Dim prjNo As Integer '작업번호
        Dim 설치지역 As String '설치지역
        Dim 장비번호 As String '장비번호
        Dim Qty As Integer '대수
        Dim 장비명 As String '장비명
        Dim 설치장소 As String '설치장소
    End Structure

    Public Structure _장비일람표_SUB
        Dim prjNo As Integer '작업번호
        Dim FAN_TYPE As String '송풍기 타입
        Dim 풍량 As String '풍량
        Dim 정압 As String '정압
        Dim 형식 As String
        Dim 모델 As String
        Dim 전동기 As String
    End Structure

    Public Structure _표준도면생성
        Dim 표준도면 As String 'PZ-ST-ST-7.3-SS
        Dim 송풍기 As String 'PZ(팬종류)
        Dim 구동방식 As String 'Belt
        Dim 제작방식 As String '표준
        Dim 크기 As String '7-3
        Dim 재질 As String 'SS
        Dim 프레임 As String '???
        Dim 출구방향 As String '출구방향 A
        Dim 전동기위치 As String '0
        Dim 방진재종류 As String '0
        Dim 표준도면폴더 As String '  D:\SGDwg\98
        Dim 표준도면명 As String 'PZ-ST-ST-7.3-SS.dwg
        Dim 작성자 As String
        Dim 작성일 As String
    End Structure

    ''' <summary>
    ''' Only storage. No calculation is declared in this structure, so every numeric field stays 0
    ''' until code outside it assigns a value. NS_CURVE_TYPE_ARRAY is unsized and shared between
    ''' copies.
    ''' </summary>
    Public Structure _DESIGN_FAN_RECORD

        Dim 설계서번호 As String
        Dim 작성자 As String
        Dim 검토자 As String
        Dim 승인자 As String
        Dim 작성일자 As String
        Dim 수량 As Integer
        Dim 거래처 As String
        Dim 현장명 As String
        Dim 장비번호 As String
        Dim 설치장소 As String
        Dim 용도 As String
        Dim 비고 As String

        Dim FAN_TYPE As String
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 온도 As Double
        Dim 흡입구 As Double
        Dim 토출구_가로 As Double
        Dim 토출구_세로 As Double
        Dim 회전수 As Double
        Dim 안전율 As Double
        Dim 모터_POLE As Double
        Dim 모터_HZ As Double
        Dim 모터_VOLT As Double
        Dim NS_CURVE_TYPE As String
        Dim NS_CURVE_TYPE_LIST As String
        Dim NS_CURVE_TYPE_ARRAY() As String
        Dim 단면적 As Double
        Dim 출구유속 As Double
        Dim 동압 As Double '계산 전압
        Dim 전압 As Double
        Dim 수두 As Double
        Dim 비속도 As Double
        Dim 주속도 As Double
        Dim 외경 As Double '날개경
        Dim 이론동력 As Double
        Dim 축동력 As Double
        ''' <summary>
        ''' Text, while KW just below is a Double.
        ''' </summary>
        Dim 전동기출력 As String
        Dim KW As Double
        Dim D7 As Double 'HZ * 60
        Dim D8 As Double 'POLE / 2
        Dim D9 As Double 'D7 / D8
        Dim D10 As Double '모터 PY
        Dim C11 As String '모터 PY
        Dim D11 As String '모터 PY
        Dim D12 As String '모터 PY
        Dim I15 As Double '전압효율
        Dim I16 As Double 'POLE / 2
        Dim G15 As Double 'I15x(1-(40x(0.0003+(1/38-1/Ｇ16)x0.622))

        Dim G17 As Double ',00425X(Ｇ17^1.4)

        Dim G19 As Double '(Ｇ17/0.0005385^I19

        Dim G22 As Double 'xp650xSERJ11x[1,073(a) x2116/Amere Load x0,73997]

        Dim G25 As Double '0.4324xｇ15x3.14xｇ17^I19/10^6

        Dim G28 As Double 'AK28x ＣEILINGGx60)/[3.14x2x9.806
        Dim I30 As Double 'ＣEILINGG30x ((0.8925+0.1078x9)x ((100/ＣEILINGG30)^0.6666667) )   (   (0.8925+0.1078x(1)xLOG10(G30/100))
        Dim I36 As Double
        Dim G30 As Double 'AK30x((Ｇ19/Ｇ17)^0.22222 )    (Ｇ19/Ｇ17)^AK30
        Dim G32 As Double 'AK32x 11.33x(Ｇ19/Ｇ17)^(-0.6667))     (9.8/6.8x(Ｇ19/Ｇ17)^(-0.6667))
        Dim G34 As Double
        Dim I37 As Double '(1-（1-Ｇ36)x(1/Ｇ30))  (1-（1-Ｇ36)x(6.8/9.8)xAK37 )
        Dim G36 As Double '(1-(10^AK36+(AK36x0.5)-10) )^I37                (1-(10^AK36+(AK36x0.5)-10) )^G32

        Dim A38 As String '(ＣEILINGA38 =G15x1.415xAL38   G17x3.14xＣELLINGG12xＣEILINGG30
    End Structure

    Public Structure _부서명부
        Dim 부서명 As String
        Dim 성명 As String
        Dim 컴퓨터이름 As String
        Dim 직급 As String
        Dim 휴대폰 As String
        Dim 이메일 As String
    End Structure

    Public Structure _담당자별_일정
        Dim NO As Integer
        Dim 날짜 As String
        Dim 시간 As String
        Dim 담당자 As String
        Dim 거래처 As String
        Dim 업무내용 As String
        Dim 완료일 As String
        Dim 등록일 As String
    End Structure

    Public Structure _제품그룹코드
        Dim 제품그룹코드 As Integer
        Dim 제품그룹 As String
        Dim 그룹번호 As Integer
        Dim SEQ_NO As Integer
        Dim 코드그룹 As String
        Dim CODE As String
        Dim 코드명칭 As String
        ''' <summary>
        ''' 참고 is an unsized String array, unlike the six numbered 참고 fields of _ERPCODE.
        ''' </summary>
        Dim 참고() As String
    End Structure

    Public Structure _푸리
        Dim 길이 As Double
        Dim 풀리 As String
    End Structure

    Partial Public Class _LOAD_LIST_PROPERTY

        ''' <summary>
        ''' Every property in this class reads and writes one slot of PROPERTY_LIST, found by
        ''' passing a fixed key to POSITION. The getter and the setter use the same key, so a value
        ''' written through one comes back through the other. The DisplayName attribute is the
        ''' caption a PropertyGrid shows in place of the property name. The keys are spelled like
        ''' fields of _ResultInfo.
        ''' </summary>
        <DisplayName("흡입구 면적")> Public Property tbAreaSuct_() As String
            Get
                Return PROPERTY_LIST(POSITION("tbAreaSuct"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("tbAreaSuct")) = value
            End Set
        End Property

        <DisplayName("흡입구속도")> Public Property tbSpeedSuct_() As String
            Get
                Return PROPERTY_LIST(POSITION("tbSpeedSuct"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("tbSpeedSuct")) = value
            End Set
        End Property
        <DisplayName("출구치수")> Public Property tbDimDish_() As String
            Get
                Return PROPERTY_LIST(POSITION("tbDimDish"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("tbDimDish")) = value
            End Set
        End Property
        <DisplayName("출구면적")> Public Property tbAreaDish_() As String
            Get
                Return PROPERTY_LIST(POSITION("tbAreaDish"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("tbAreaDish")) = value
            End Set
        End Property
        <DisplayName("출구속도")> Public Property tbSpeedArea_() As String
            Get
                Return PROPERTY_LIST(POSITION("tbSpeedArea"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("tbSpeedArea")) = value
            End Set
        End Property

        ''' <summary>
        ''' The grid caption for this entry comes from the attribute, while the stored value sits
        ''' under the key cboOption.
        ''' </summary>
        <DisplayName("송풍기 타입")> Public Property cboOption_() As String
            Get
                Return PROPERTY_LIST(POSITION("cboOption"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("cboOption")) = value
            End Set
        End Property
        <DisplayName("공기")> Public Property cbo공기_() As String
            Get
                Return PROPERTY_LIST(POSITION("cbo공기"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("cbo공기")) = value
            End Set
        End Property
        ''' <summary>
        ''' Exposed as a String, while _ResultInfo declares 공기압력 as a Double.
        ''' </summary>
        <DisplayName("공기압력")> Public Property 공기압력_() As String
            Get
                Return PROPERTY_LIST(POSITION("공기압력"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("공기압력")) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A plain name and value pair of strings. It does not override ToString, so a list control
    ''' shows the type name for it unless DisplayMember is set to Name or Value.
    ''' </summary>
    Public Class MethodItem
        Private CNAME As String
        Private CVALUE As String

        ''' <summary>
        ''' The only constructor, so each instance must be created with both a name and a value, and
        ''' either may be Nothing.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal value As String)
            Me.CNAME = Name
            Me.CVALUE = value
        End Sub
        ''' <summary>
        ''' Reads and writes CNAME with no check, so empty or Nothing names are stored as given.
        ''' </summary>
        Public Property Name() As String
            Get
                Return CNAME
            End Get
            Set(ByVal value As String)
                CNAME = value
            End Set
        End Property

        Public Property Value() As String
            Get
                Return CVALUE
            End Get
            Set(ByVal value As String)
                CVALUE = value
            End Set
        End Property
    End Class
End Module
End Namespace
