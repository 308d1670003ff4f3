namespace AxisVM {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ECombinationTypeBits
    /// </summary>
    [GuidAttribute("3155288B-BD4F-414A-88E9-4ACEBCF3D18F")]
    public enum ECombinationTypeBits {
        
        /// <summary>
        /// ctb_Other = 0
        /// </summary>
        ctb_Other = 0,
        
        /// <summary>
        /// ctb_SLS1 = 1
        /// </summary>
        ctb_SLS1 = 1,
        
        /// <summary>
        /// ctb_SLSChar = 1
        /// </summary>
        ctb_SLSChar = 1,
        
        /// <summary>
        /// ctb_SLS2 = 2
        /// </summary>
        ctb_SLS2 = 2,
        
        /// <summary>
        /// ctb_SLSFreq = 2
        /// </summary>
        ctb_SLSFreq = 2,
        
        /// <summary>
        /// ctb_SLS3 = 4
        /// </summary>
        ctb_SLS3 = 4,
        
        /// <summary>
        /// ctb_SLSQuasi = 4
        /// </summary>
        ctb_SLSQuasi = 4,
        
        /// <summary>
        /// ctb_ULS1 = 8
        /// </summary>
        ctb_ULS1 = 8,
        
        /// <summary>
        /// ctb_ULS = 8
        /// </summary>
        ctb_ULS = 8,
        
        /// <summary>
        /// ctb_ULS2 = 16
        /// </summary>
        ctb_ULS2 = 16,
        
        /// <summary>
        /// ctb_ULSSeismic = 16
        /// </summary>
        ctb_ULSSeismic = 16,
        
        /// <summary>
        /// ctb_ULS3 = 32
        /// </summary>
        ctb_ULS3 = 32,
        
        /// <summary>
        /// ctb_ULSExceptional = 32
        /// </summary>
        ctb_ULSExceptional = 32,
        
        /// <summary>
        /// ctb_ULSALL = 64
        /// </summary>
        ctb_ULSALL = 64,
        
        /// <summary>
        /// ctb_ULSab = 128
        /// </summary>
        ctb_ULSab = 128,
        
        /// <summary>
        /// ctb_ULSa = 256
        /// </summary>
        ctb_ULSa = 256,
        
        /// <summary>
        /// ctb_ULSb = 512
        /// </summary>
        ctb_ULSb = 512,
        
        /// <summary>
        /// ctb_ULSALLab = 1024
        /// </summary>
        ctb_ULSALLab = 1024,
        
        /// <summary>
        /// ctb_ULSA1 = 2048
        /// </summary>
        ctb_ULSA1 = 2048,
        
        /// <summary>
        /// ctb_ULSA2 = 4096
        /// </summary>
        ctb_ULSA2 = 4096,
        
        /// <summary>
        /// ctb_ULSA3 = 8192
        /// </summary>
        ctb_ULSA3 = 8192,
        
        /// <summary>
        /// ctb_ULSA4 = 16384
        /// </summary>
        ctb_ULSA4 = 16384,
        
        /// <summary>
        /// ctb_ULSA5 = 32768
        /// </summary>
        ctb_ULSA5 = 32768,
        
        /// <summary>
        /// ctb_ULSA6 = 65536
        /// </summary>
        ctb_ULSA6 = 65536,
        
        /// <summary>
        /// ctb_ULSA7 = 131072
        /// </summary>
        ctb_ULSA7 = 131072,
        
        /// <summary>
        /// ctb_ULSA8 = 262144
        /// </summary>
        ctb_ULSA8 = 262144,
        
        /// <summary>
        /// ctb_ULSAllSE1 = 524288
        /// </summary>
        ctb_ULSAllSE1 = 524288,
        
        /// <summary>
        /// ctb_ULSAllSE2 = 1048576
        /// </summary>
        ctb_ULSAllSE2 = 1048576,
        
        /// <summary>
        /// ctb_ULSAllSE3 = 2097152
        /// </summary>
        ctb_ULSAllSE3 = 2097152,
        
        /// <summary>
        /// ctb_ULSAllSE4 = 4194304
        /// </summary>
        ctb_ULSAllSE4 = 4194304,
        
        /// <summary>
        /// ctb_ULSAllSE5 = 8388608
        /// </summary>
        ctb_ULSAllSE5 = 8388608,
        
        /// <summary>
        /// ctb_ULSAllSE6 = 16777216
        /// </summary>
        ctb_ULSAllSE6 = 16777216,
        
        /// <summary>
        /// ctb_ULSAllSE7 = 33554432
        /// </summary>
        ctb_ULSAllSE7 = 33554432,
        
        /// <summary>
        /// ctb_ULSAllSE8 = 67108864
        /// </summary>
        ctb_ULSAllSE8 = 67108864,
    }
}
