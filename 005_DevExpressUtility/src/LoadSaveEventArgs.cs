using System;
using System.IO;

namespace DevExpressUtility
{
    /// <summary>
    /// این کلاس آرگومانهای رویداد هارا برای رویدادهای شروع خواندن و نوشتن فایل و استریم نگهداری میکند
    /// </summary>
    public class LoadSaveStartEventArgs : EventArgs
    {
        #region Private Fields
        /// <summary>
        /// May be replaced by start handlers before the file path is resolved.
        /// </summary>
        string extendFileName = string.Empty;

        LoadSaveMedia loadSaveMedia;      
        Stream stream;
        LoadSaveState state;
        bool withFilter;
        object tag;
        #endregion
        
        #region Public Properties

        /// <summary>
        /// این پراپرتی مسیر فایلی که میخواهیم از آن بخوانیم یا در آن بنویسیم را مشخص میکند
        /// </summary>
        public string ExtendFileName
        {
            get { return extendFileName; }
            set { extendFileName = value; }
        }

        /// <summary>
        /// این پراپرتی لایه دیتایی که توسط کاربر جهت خواندن و نوشتن تعیین گردیده را مشخص میکند
        /// </summary>
        public LoadSaveMedia Media
        {
            get { return this.loadSaveMedia; }
            set { this.loadSaveMedia = value; }
        }

        /// <summary>
        /// این پراپرتی استریم دلخواه برای نوشتن یا خواندن را مشخص میکند
        /// </summary>
        public Stream Stream
        {
            get { return this.stream; }
            set
            {
                this.stream = value; 
            }
        }

        /// <summary>
        /// این پراپرتی عمل خواندن یا نوشتن را تعیین میکند
        /// </summary>
        public LoadSaveState State
        {
            // Read-only after construction, so handlers cannot turn a load into a save.
            get { return state; }
        }

        /// <summary>
        /// این پراپرتی برای مشخص میکند که آیا خواندن و نوشتن گرید همراه با فیلتر باشد یا خیر
        /// </summary>
        public bool WithFilter
        {
            get { return withFilter; }
            set { withFilter = value; }
        }

        /// <summary>
        /// پراپرتی که یک داده شخصی را در خود نگهداری میکند
        /// </summary>
        public object Tag
        {
            // Read-only; passed through unchanged to the finish arguments.
            get { return tag; }
        } 
        #endregion

        #region Public Constructors

        /// <summary>
        /// سازنده کلاس
        /// </summary>
        /// <param name="extendFileName">نام مسیر در نظر گرفته شده جهت خواندن تنظیمات گرید</param>
        /// <param name="state">عمل نوشتن و خواندن</param>
        /// <param name="withFilter">آیا در هنگام نوشتن و خواندن فیلتر اعمال شود یا خیر</param>
        /// <param name="tag">داده شخصی که به خواننده و نویسنده فایل فرستاده میشود</param>
        public LoadSaveStartEventArgs(string extendFileName, LoadSaveState state, bool withFilter, object tag)
        {
            this.extendFileName = extendFileName;
            // Starts as File with no stream; a start handler may switch Media to Stream and supply
            // one.
            this.loadSaveMedia = LoadSaveMedia.File;
            this.stream = null;
            this.state = state;
            this.withFilter = withFilter;
            this.tag = tag;
        }  
        #endregion
    }

    /// <summary>
    /// این شمارشگر لایه دیتاییی که برای خواندن و نوشتن فایل نظر گرفته شده نشان میدهد
    /// این لایه دیتایی اغلب فایل جاری است یا اینکه یک استرم دلخواه
    /// </summary>
    public enum LoadSaveMedia
    {
        /// <summary>
        /// فایل قابل دسترسی در حافظه جانبی
        /// </summary>
        File,

        /// <summary>
        /// استریم دلخواه
        /// </summary>
        Stream
    }

    /// <summary>
    /// این شمارشگر نشان میدهد که آیا عمل خواندن و نوشتن صورت گرفته یا اینکه نوشتن دیتا نظر گرفته شده است 
    /// </summary>
    public enum LoadSaveState
    {
        /// <summary>
        /// خواندن
        /// </summary>
        Load,

        /// <summary>
        /// نوشتن
        /// </summary>
        Save
    }
}
