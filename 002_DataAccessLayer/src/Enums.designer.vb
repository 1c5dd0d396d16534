Imports SelnoFenEnum
Public Enum MW_TransactionKeyTypeValue
    BaseTransaction = 1
    AnyTransAction = 2
End Enum
Public Enum MW_MarketingInfoAccValue
    NotHave_RepeatedAcc = 1
    Has_RepeatedAcc = 2
End Enum
Public Enum MW_TransActionTypeValue
    Ghabz = 1
    Shopping = 2
    Charge = 3
    Balance = 4
End Enum
Public Enum MW_ActiveValue
    Active = 1
    NonActive = 2

End Enum
Public Enum MW_FinalEmRequestValue
    FormBase = 1
    TransActionBase = 2

End Enum
Public Enum MW_StructureMappingTypeValue
    Monitoring = 1
    TehranFileCallCenter = 2
    TransactionFromAccess = 3
End Enum
Public Enum MW_SaveTransactionDetailValue
    NotBeSaved = 1
    BeSaved = 2
End Enum
Public Enum Color
    <EnumDescription("زرد")>
    Yellow
    <EnumDescription("قرمز")>
    Red
    <EnumDescription("آبي")>
    Blue
End Enum

Public Enum MW_LetterAgentTypeValue
    LetterToSend = 1
    LetterToRecive = 2
End Enum
Public Enum MW_LetterAgentPeronelTypeValue
    Follower = 1
    Copy = 2
    Refrence = 3
End Enum
Public Enum MW_LetterAgentRefTypeValue
    FromOrginalLetter = 1
    FromRefrence = 2
End Enum
Public Enum MW_LetterAgentFlowTypeValue
    InFlowRefence = 1
    StopFlow = 2
    ReturnToSender = 3
End Enum
Public Enum MW_LetterAgentFileTypeValue
    Word = 1
    OrginalAttach = 2
    RefAttach = 3
End Enum
Public Enum MW_LatterAgentStatuseValue
    UnRead = 1
    Read = 2
    UnderHand = 3
End Enum
Public Enum MW_StateGroupAgentTypeValue
    BI_GoodsType = 1
StoreGoodsAgent  = 2 
TransactionBase_NoneGoods = 3 
End Enum
Public Enum OrderStateGroupAgentValue
MarketingStep=0 
ContractStep=1
Installing=2
InstalInplace=3
TempInstall=4
CompeleteInsall=5
Cancled=6
BlockedRequest=7
OfficialSupp=8
CallCenterSupp=9
FailedDevice=10
Fixed=11
ChangedDevice=12
ReturnGoodsToStore=13
GiveToClientAgent=14
CancelReceivePrint=15
ReCoveryFromCancelRequest=1000
End Enum

Public Enum MemberDesign_In_Office_TypeValue
    A = 1
    B = 2
    C = 3
    D = 4
    E = 5
    a_Or_b = 6
    a_Or_c = 7
    a_Or_d = 8
End Enum
Public Enum MW_OfficeRequestTypeValue
    ConfirmNID = 1

End Enum
Public Enum MW_OfficeRequestResponseTypeValue
    Raw = 1
    Confirm
    NotConfirm
    FinalConfirm
    Dabirkhone
End Enum

Public Enum MW_UIObjectTypeValue
    dataTable = 1
End Enum
Public Enum MW_UIObjectPropertyValue
    Columns = 1
End Enum
Public Enum MW_PartTypeValue
    TechPart = 1
    StorePart = 2
    InstallPart = 3
    MarketPart = 4
    PoshtibanPart = 5
    CallCenterPart = 6
End Enum
Public Enum MW_ValidationPersonelValue
    Active = 1
    PayBack = 2
    Fire = 3
End Enum
Public Enum MW_RequestEditTypeValue
    Accepted = 1
    Rejected = 2
End Enum
Public Enum MW_HasSignatureValue
    Has = 1
    NotHave = 2
    NoSign = 3
End Enum
Public Enum MW_ConfirmNeededValue
    NoNeedToCofirm = 1
    MustBeConfirm = 2
End Enum
Public Enum MW_StepTwoStatuseValue
    Success = 1
    NotValidReqNo = 2
    AccessDenied = 3
End Enum
Public Enum MW_ModuleTypeValue
    Andriod = 1
End Enum
Public Enum MW_SecurAccessValue
    NotAccess = 1
    Allow = 2
End Enum
Public Enum MW_SuggestionFormTypeValue
    BankType = 1
    PublicType = 2
End Enum
Public Enum MW_ValidationValue
    Active = 1
    NoneActive = 2

End Enum
Public Enum MW_FreeTypeVAlue
    ByUser = 1
    BySystem = 2
End Enum

Public Enum MW_PersonalityTypeValue
    <EnumDescription("حقیقی")>
    Real = 0
    <EnumDescription("حقوقی")>
    NotReal

End Enum
Public Enum MW_PriorityValue
    Week = 1
    Normal = 2
    Force = 3
    SoForce = 4
End Enum
Public Enum MW_ProccessTypeValue
    Success = 1
    Fiald = 2
End Enum
Public Enum MW_CallCenterRequestTypeValue
    Support = 1
    Report = 2
    PrimeryReport = 3
    LostReport = 4
    Others = 5
End Enum
Public Enum MW_CallCenterSourceValue
    Supervsion = 1
    Zone = 2
    Branch = 3
    Client = 4
End Enum
Public Enum MW_GoodsNumberValue
    NoNumber = 1
    WithNumber = 2

End Enum
Public Enum MW_GoodsSituationValue
    INStore = 1
    OutStore = 2
End Enum

Public Enum MW_PortalRegisterValue
    BeRegister = 1
    NotRegister = 2
End Enum
Public Enum MW_SmsSentValue
    Inbox = 1
    OutBox = 2

End Enum
Public Enum MW_ValidationCommentValue
    DeletedByMarket = 1
    Canceled = 2
    UnderRepair = 6
    ForAgent

    OutOfRange = 8
    UnderRepair_WithChangeSerial = 1006
    UnderRepair_WithChangeSerial_2 = 1016
    UnderRepair_WithChangeSerial_3 = 1066

End Enum
Public Enum MW_StatuseValue
    Current = 1
    Done = 2
    Canlced = 3
End Enum

Public Enum MW_FileTypeValue
    NationalCard = 1
    Idencopy = 2
    AccountBook = 3
    BussinessBook = 4
    Relative = 5
End Enum
Public Enum MW_ClientAgentStandardValue
    Shaparak = 1
End Enum

Public Enum MW_LetterActivationValue
    Current = 1
    Blocked = 2
End Enum
Public Enum MW_GoodsDeliveryValue
    Give = 1
    GiveBack = 2

End Enum
Public Enum MW_InOutValue
    InCrease = 1
    DeCrease = 2

End Enum
Public Enum MW_ActivitystatuseValue
    NotFinish = 1
    Finish = 2
    PrintTahood = 3
End Enum


Public Enum MW_SignatureTypeValue
    AllowToSignature = 1
    NotAllowToSignature = 2

End Enum
Public Enum MW_PointSourceTypeValue
    GPS = 1
    BTS = 2
    Offline = 3
End Enum
Public Enum MW_CallCenterActorValue
    store = 1
    Bank = 2
    TechPart = 3
    Poshtiban = 4
    CallCenter = 5
    ManagementOfSupp = 6

End Enum
Public Enum MW_OrganSanadStatuseValue
    Movaghat = 1
    TaeedNahaiy = 2

End Enum





Public Enum MW_CallCenterLogRequsetStateValue
    Accept = 1
    Reject = 2



End Enum
Public Enum MW_ContentSliderTypeValue
    BigOne = 1
    SmallOne = 2
End Enum

Public Enum MW_DmsPointTypeValue
    Auto_Place = 1
    Auto_Time = 2
    GeoTagging = 3
    S_O_S = 4
    Comment = 5
End Enum
Public Enum MW_RequestClientProcessedValue
    NotDone = 1
    Done = 2
End Enum

Public Enum MW_CellAgentTypeValue
    NoneCount = 1
End Enum

Public Enum MW_CellAgentStatuseValue
    Empty = 1
    Accuped = 2
End Enum
