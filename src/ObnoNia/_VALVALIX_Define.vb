Namespace _VALVALIX_Define
Public Structure _표준도면생성
End Structure
Public Structure _자동생성도면
End Structure
Public Structure _ERPCODE
End Structure
End Namespace
