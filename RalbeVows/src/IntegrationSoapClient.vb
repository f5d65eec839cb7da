Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public NotInheritable Class IntegrationSoapClient
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    '''<remarks/>
    Public Event Operation01Completed As OperationCompletedHandler93

    '''<remarks/>
    Public Event Operation02Completed As OperationCompletedHandler71

    '''<remarks/>
    Public Event Operation03Completed As OperationCompletedHandler70

    '''<remarks/>
    Public Event Operation04Completed As ServiceCompletedHandler14

    '''<remarks/>
    Public Event Operation05Completed As OperationCompletedHandler121

    '''<remarks/>
    Public Event Operation06Completed As OperationCompletedHandler94

    '''<remarks/>
    Public Event Operation07Completed As OperationCompletedHandler92

    '''<remarks/>
    Public Event Operation08Completed As OperationCompletedHandler11

    '''<remarks/>
    Public Event Operation09Completed As OperationCompletedHandler14

    '''<remarks/>
    Public Event Operation10Completed As OperationCompletedHandler13

    '''<remarks/>
    Public Event Operation11Completed As OperationCompletedHandler12

    '''<remarks/>
    Public Event Operation12Completed As OperationCompletedHandler15

    '''<remarks/>
    Public Event Operation13Completed As OperationCompletedHandler165

    '''<remarks/>
    Public Event Operation14Completed As OperationCompletedHandler28

    '''<remarks/>
    Public Event Operation15Completed As OperationCompletedHandler31

    '''<remarks/>
    Public Event Operation16Completed As OperationCompletedHandler184

    '''<remarks/>
    Public Event Operation17Completed As OperationCompletedHandler138

    '''<remarks/>
    Public Event Operation18Completed As ServiceCompletedHandler27

    '''<remarks/>
    Public Event Operation19Completed As OperationCompletedHandler196

    '''<remarks/>
    Public Event Operation20Completed As ServiceCompletedHandler26

    '''<remarks/>
    Public Event Operation21Completed As ServiceCompletedHandler25

    '''<remarks/>
    Public Event Operation22Completed As ServiceCompletedHandler09

    '''<remarks/>
    Public Event Operation23Completed As ServiceCompletedHandler30

    '''<remarks/>
    Public Event Operation24Completed As OperationCompletedHandler146

    '''<remarks/>
    Public Event Operation25Completed As OperationCompletedHandler147

    '''<remarks/>
    Public Event Operation26Completed As ServiceCompletedHandler12

    '''<remarks/>
    Public Event Operation27Completed As ServiceCompletedHandler31

    '''<remarks/>
    Public Event Operation28Completed As OperationCompletedHandler148

    '''<remarks/>
    Public Event Operation29Completed As OperationCompletedHandler164

    '''<remarks/>
    Public Event Operation30Completed As ServiceCompletedHandler10

    '''<remarks/>
    Public Event Operation31Completed As ServiceCompletedHandler11

    '''<remarks/>
    Public Event Operation32Completed As OperationCompletedHandler5

    '''<remarks/>
    Public Event Operation33Completed As OperationCompletedHandler176

    '''<remarks/>
    Public Event Operation34Completed As OperationCompletedHandler168

    '''<remarks/>
    Public Event Operation35Completed As ServiceCompletedHandler21

    '''<remarks/>
    Public Event Operation36Completed As ServiceCompletedHandler19

    '''<remarks/>
    Public Event Operation37Completed As ServiceCompletedHandler04

    '''<remarks/>
    Public Event Operation38Completed As OperationCompletedHandler76

    '''<remarks/>
    Public Event Operation39Completed As OperationCompletedHandler183

    '''<remarks/>
    Public Event Operation40Completed As OperationCompletedHandler141

    '''<remarks/>
    Public Event Operation41Completed As OperationCompletedHandler2

    '''<remarks/>
    Public Event Operation42Completed As OperationCompletedHandler203

    '''<remarks/>
    Public Event Operation43Completed As ServiceCompletedHandler16

    '''<remarks/>
    Public Event Operation44Completed As ServiceCompletedHandler17

    '''<remarks/>
    Public Event Operation45Completed As ServiceCompletedHandler33

    '''<remarks/>
    Public Event Operation46Completed As ServiceCompletedHandler32

    '''<remarks/>
    Public Event Operation47Completed As OperationCompletedHandler79

    '''<remarks/>
    Public Event Operation48Completed As OperationCompletedHandler61

    '''<remarks/>
    Public Event Operation49Completed As OperationCompletedHandler81

    '''<remarks/>
    Public Event Operation50Completed As OperationCompletedHandler103

    '''<remarks/>
    Public Event Operation51Completed As OperationCompletedHandler124

    '''<remarks/>
    Public Event Operation52Completed As OperationCompletedHandler166

    '''<remarks/>
    Public Event Operation53Completed As ServiceCompletedHandler29

    '''<remarks/>
    Public Event Operation54Completed As OperationCompletedHandler201

    '''<remarks/>
    Public Event Operation55Completed As OperationCompletedHandler43

    '''<remarks/>
    Public Event Operation56Completed As OperationCompletedHandler158

    '''<remarks/>
    Public Event Operation57Completed As ServiceCompletedHandler18

    '''<remarks/>
    Public Event Operation58Completed As OperationCompletedHandler109

    '''<remarks/>
    Public Event Operation59Completed As OperationCompletedHandler110

    '''<remarks/>
    Public Event Operation60Completed As OperationCompletedHandler111

    '''<remarks/>
    Public Event Operation61Completed As OperationCompletedHandler3

    '''<remarks/>
    Public Event Operation62Completed As OperationCompletedHandler129

    '''<remarks/>
    Public Event Operation63Completed As OperationCompletedHandler174

    '''<remarks/>
    Public Event Operation64Completed As OperationCompletedHandler180

    '''<remarks/>
    Public Event Operation65Completed As OperationCompletedHandler20

    '''<remarks/>
    Public Event Operation66Completed As OperationCompletedHandler35
End Class
