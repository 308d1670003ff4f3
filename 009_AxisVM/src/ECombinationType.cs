namespace AxisVM {
    using System.Runtime.InteropServices;

    /// <summary>
    /// ECombinationType
    /// </summary>
    [GuidAttribute("AC8DDC16-7A5B-4FBA-9E26-937AB117B1A0")]
    public enum ECombinationType {

        /// <summary>
        /// ctOther = 0
        /// </summary>
        ctOther = 0,

        /// <summary>
        /// ctSLS1 = 1
        /// </summary>
        ctSLS1 = 1,

        /// <summary>
        /// ctSLSChar = 1
        /// </summary>
        ctSLSChar = 1,

        /// <summary>
        /// ctEC2G_SLSCharacteristic = 1
        /// </summary>
        ctEC2G_SLSCharacteristic = 1,

        /// <summary>
        /// ctSLS2 = 2
        /// </summary>
        ctSLS2 = 2,

        /// <summary>
        /// ctSLSFreq = 2
        /// </summary>
        ctSLSFreq = 2,

        /// <summary>
        /// ctEC2G_SLSFrequent = 2
        /// </summary>
        ctEC2G_SLSFrequent = 2,

        /// <summary>
        /// ctSLS3 = 3
        /// </summary>
        ctSLS3 = 3,

        /// <summary>
        /// ctSLSQuasi = 3
        /// </summary>
        ctSLSQuasi = 3,

        /// <summary>
        /// ctEC2G_SLSQuasiPermanent = 3
        /// </summary>
        ctEC2G_SLSQuasiPermanent = 3,

        /// <summary>
        /// ctULS1 = 4
        /// </summary>
        ctULS1 = 4,

        /// <summary>
        /// ctULS = 4
        /// </summary>
        ctULS = 4,

        /// <summary>
        /// ctEC2G_ULS_VC1_812 = 4
        /// </summary>
        ctEC2G_ULS_VC1_812 = 4,

        /// <summary>
        /// ctULS2 = 5
        /// </summary>
        ctULS2 = 5,

        /// <summary>
        /// ctULSSeismic = 5
        /// </summary>
        ctULSSeismic = 5,

        /// <summary>
        /// ctEC2G_ULSSeismic = 5
        /// </summary>
        ctEC2G_ULSSeismic = 5,

        /// <summary>
        /// ctULS3 = 6
        /// </summary>
        ctULS3 = 6,

        /// <summary>
        /// ctULSExceptional = 6
        /// </summary>
        ctULSExceptional = 6,

        /// <summary>
        /// ctEC2G_ULSExceptional = 6
        /// </summary>
        ctEC2G_ULSExceptional = 6,

        /// <summary>
        /// ctULSALL = 7
        /// </summary>
        ctULSALL = 7,

        /// <summary>
        /// ctEC2G_ULSALL_812 = 7
        /// </summary>
        ctEC2G_ULSALL_812 = 7,

        /// <summary>
        /// ctULSab = 8
        /// </summary>
        ctULSab = 8,

        /// <summary>
        /// ctEC2G_ULS_VC1_813 = 8
        /// </summary>
        ctEC2G_ULS_VC1_813 = 8,

        /// <summary>
        /// ctULSa = 9
        /// </summary>
        ctULSa = 9,

        /// <summary>
        /// ctEC2G_ULS_VC1_814 = 9
        /// </summary>
        ctEC2G_ULS_VC1_814 = 9,

        /// <summary>
        /// ctULSb = 10
        /// </summary>
        ctULSb = 10,

        /// <summary>
        /// ctULSALLab = 11
        /// </summary>
        ctULSALLab = 11,

        /// <summary>
        /// ctEC2G_ULSALL_813 = 11
        /// </summary>
        ctEC2G_ULSALL_813 = 11,

        /// <summary>
        /// ctULSA1 = 12
        /// </summary>
        ctULSA1 = 12,

        /// <summary>
        /// ctEC2G_EQU_VC2aUnfav_812 = 12
        /// </summary>
        ctEC2G_EQU_VC2aUnfav_812 = 12,

        /// <summary>
        /// ctULSA2 = 13
        /// </summary>
        ctULSA2 = 13,

        /// <summary>
        /// ctEC2G_EQU_VC2aUnfav_813 = 13
        /// </summary>
        ctEC2G_EQU_VC2aUnfav_813 = 13,

        /// <summary>
        /// ctULSA3 = 14
        /// </summary>
        ctULSA3 = 14,

        /// <summary>
        /// ctEC2G_EQU_VC2aUnfav_814 = 14
        /// </summary>
        ctEC2G_EQU_VC2aUnfav_814 = 14,

        /// <summary>
        /// ctULSA4 = 15
        /// </summary>
        ctULSA4 = 15,

        /// <summary>
        /// ctEC2G_EQU_VC2b_812 = 15
        /// </summary>
        ctEC2G_EQU_VC2b_812 = 15,

        /// <summary>
        /// ctULSA5 = 16
        /// </summary>
        ctULSA5 = 16,

        /// <summary>
        /// ctEC2G_EQU_VC2b_813 = 16
        /// </summary>
        ctEC2G_EQU_VC2b_813 = 16,

        /// <summary>
        /// ctULSA6 = 17
        /// </summary>
        ctULSA6 = 17,

        /// <summary>
        /// ctEC2G_EQU_VC2b_814 = 17
        /// </summary>
        ctEC2G_EQU_VC2b_814 = 17,

        /// <summary>
        /// ctULSA7 = 18
        /// </summary>
        ctULSA7 = 18,

        /// <summary>
        /// ctEC2G_GEO_VC3_812 = 18
        /// </summary>
        ctEC2G_GEO_VC3_812 = 18,

        /// <summary>
        /// ctULSA8 = 19
        /// </summary>
        ctULSA8 = 19,

        /// <summary>
        /// ctEC2G_GEO_VC3_813 = 19
        /// </summary>
        ctEC2G_GEO_VC3_813 = 19,

        /// <summary>
        /// ctULSAllSE1 = 20
        /// </summary>
        ctULSAllSE1 = 20,

        /// <summary>
        /// ctEC2G_ULSALLSE1_813 = 20
        /// </summary>
        ctEC2G_ULSALLSE1_813 = 20,

        /// <summary>
        /// ctULSAllSE2 = 21
        /// </summary>
        ctULSAllSE2 = 21,

        /// <summary>
        /// ctEC2G_ULSALLSE2_813 = 21
        /// </summary>
        ctEC2G_ULSALLSE2_813 = 21,

        /// <summary>
        /// ctULSAllSE3 = 22
        /// </summary>
        ctULSAllSE3 = 22,

        /// <summary>
        /// ctEC2G_ULSALLSE3_813 = 22
        /// </summary>
        ctEC2G_ULSALLSE3_813 = 22,

        /// <summary>
        /// ctULSAllSE4 = 23
        /// </summary>
        ctULSAllSE4 = 23,

        /// <summary>
        /// ctEC2G_ULSALLSE4_813 = 23
        /// </summary>
        ctEC2G_ULSALLSE4_813 = 23,

        /// <summary>
        /// ctULSAllSE5 = 24
        /// </summary>
        ctULSAllSE5 = 24,

        /// <summary>
        /// ctEC2G_ULSALLSE5_813 = 24
        /// </summary>
        ctEC2G_ULSALLSE5_813 = 24,

        /// <summary>
        /// ctULSAllSE6 = 25
        /// </summary>
        ctULSAllSE6 = 25,

        /// <summary>
        /// ctEC2G_ULSALLSE6_813 = 25
        /// </summary>
        ctEC2G_ULSALLSE6_813 = 25,

        /// <summary>
        /// ctULSAllSE7 = 26
        /// </summary>
        ctULSAllSE7 = 26,

        /// <summary>
        /// ctEC2G_ULSALLSE7_813 = 26
        /// </summary>
        ctEC2G_ULSALLSE7_813 = 26,

        /// <summary>
        /// ctULSAllSE8 = 27
        /// </summary>
        ctULSAllSE8 = 27,

        /// <summary>
        /// ctEC2G_ULSALLSE8_813 = 27
        /// </summary>
        ctEC2G_ULSALLSE8_813 = 27,

        /// <summary>
        /// ctSemiAutoSLS1 = 28
        /// </summary>
        ctSemiAutoSLS1 = 28,

        /// <summary>
        /// ctSemiAutoSLS2 = 29
        /// </summary>
        ctSemiAutoSLS2 = 29,

        /// <summary>
        /// ctSemiAutoSLS3 = 30
        /// </summary>
        ctSemiAutoSLS3 = 30,

        /// <summary>
        /// ctAuto = 31
        /// </summary>
        ctAuto = 31,

        /// <summary>
        /// ctULSA9 = 32
        /// </summary>
        ctULSA9 = 32,

        /// <summary>
        /// ctEC2G_GEO_VC3_814 = 32
        /// </summary>
        ctEC2G_GEO_VC3_814 = 32,

        /// <summary>
        /// ctEC2G_ULSALL_814 = 33
        /// </summary>
        ctEC2G_ULSALL_814 = 33,

        /// <summary>
        /// ctEC2G_EQU_VC2aStab_812 = 34
        /// </summary>
        ctEC2G_EQU_VC2aStab_812 = 34,

        /// <summary>
        /// ctEC2G_EQU_VC2aStab_813 = 35
        /// </summary>
        ctEC2G_EQU_VC2aStab_813 = 35,

        /// <summary>
        /// ctEC2G_EQU_VC2aStab_814 = 36
        /// </summary>
        ctEC2G_EQU_VC2aStab_814 = 36,

        /// <summary>
        /// ctEC2G_GEO_VC4_812 = 37
        /// </summary>
        ctEC2G_GEO_VC4_812 = 37,

        /// <summary>
        /// ctEC2G_GEO_VC4_813 = 38
        /// </summary>
        ctEC2G_GEO_VC4_813 = 38,

        /// <summary>
        /// ctEC2G_GEO_VC4_814 = 39
        /// </summary>
        ctEC2G_GEO_VC4_814 = 39,

        /// <summary>
        /// ctEC2G_ULSALLSE1_812 = 40
        /// </summary>
        ctEC2G_ULSALLSE1_812 = 40,

        /// <summary>
        /// ctEC2G_ULSALLSE2_812 = 41
        /// </summary>
        ctEC2G_ULSALLSE2_812 = 41,

        /// <summary>
        /// ctEC2G_ULSALLSE3_812 = 42
        /// </summary>
        ctEC2G_ULSALLSE3_812 = 42,

        /// <summary>
        /// ctEC2G_ULSALLSE4_812 = 43
        /// </summary>
        ctEC2G_ULSALLSE4_812 = 43,

        /// <summary>
        /// ctEC2G_ULSALLSE5_812 = 44
        /// </summary>
        ctEC2G_ULSALLSE5_812 = 44,

        /// <summary>
        /// ctEC2G_ULSALLSE6_812 = 45
        /// </summary>
        ctEC2G_ULSALLSE6_812 = 45,

        /// <summary>
        /// ctEC2G_ULSALLSE7_812 = 46
        /// </summary>
        ctEC2G_ULSALLSE7_812 = 46,

        /// <summary>
        /// ctEC2G_ULSALLSE8_812 = 47
        /// </summary>
        ctEC2G_ULSALLSE8_812 = 47,

        /// <summary>
        /// ctEC2G_ULSALLSE1_814 = 48
        /// </summary>
        ctEC2G_ULSALLSE1_814 = 48,

        /// <summary>
        /// ctEC2G_ULSALLSE2_814 = 49
        /// </summary>
        ctEC2G_ULSALLSE2_814 = 49,

        /// <summary>
        /// ctEC2G_ULSALLSE3_814 = 50
        /// </summary>
        ctEC2G_ULSALLSE3_814 = 50,

        /// <summary>
        /// ctEC2G_ULSALLSE4_814 = 51
        /// </summary>
        ctEC2G_ULSALLSE4_814 = 51,

        /// <summary>
        /// ctEC2G_ULSALLSE5_814 = 52
        /// </summary>
        ctEC2G_ULSALLSE5_814 = 52,

        /// <summary>
        /// ctEC2G_ULSALLSE6_814 = 53
        /// </summary>
        ctEC2G_ULSALLSE6_814 = 53,

        /// <summary>
        /// ctEC2G_ULSALLSE7_814 = 54
        /// </summary>
        ctEC2G_ULSALLSE7_814 = 54,

        /// <summary>
        /// ctEC2G_ULSALLSE8_814 = 55
        /// </summary>
        ctEC2G_ULSALLSE8_814 = 55,
    }
}
