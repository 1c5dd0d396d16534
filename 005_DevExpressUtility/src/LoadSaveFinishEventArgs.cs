using System;
using System.IO;

namespace DevExpressUtility
{
    /// <summary>
    /// این کلاس آرگومانهای رویداد را برای رویدادهای خاتمه خواندن و نوشتن فایل و استریم نگهداری میکند
    /// </summary>
    public class LoadSaveFinishEventArgs : EventArgs
    {
        #region Private Fields
        string extendFileName = string.Empty;

        /// <summary>
        /// Set only from the start arguments; this class exposes no setters, so finish handlers see
        /// a fixed snapshot.
        /// </summary>
        LoadSaveMedia loadSaveMedia;      
        Stream stream;
        LoadSaveState state;
        object tag;

        #endregion

        #region Public Properties

        /// <summary>
        /// این پراپرتی مسیر فایلی که میخواهیم از آن بخوانیم یا در آن بنویسیم را مشخص میکند
        /// </summary>
        public string ExtendFileName
        {
            get { return extendFileName; }
        }

        /// <summary>
        /// این پراپرتی لایه دیتایی که توسط کاربر جهت خواندن و نوشتن تعیین گردیده را مشخص میکند
        /// </summary>
        public LoadSaveMedia Media
        {
            get { return this.loadSaveMedia; }
        }

        /// <summary>
        /// این پراپرتی استریم دلخواه برای نوشتن یا خواندن را مشخص میکند
        /// </summary>
        public Stream Stream
        {
            get { return this.stream; }            
        }

        /// <summary>
        /// این پراپرتی عمل خواندن یا نوشتن را تعیین میکند
        /// </summary>
        public LoadSaveState State
        {
            get { return this.state; }
        }

        /// <summary>
        /// این پراپرتی یک داده شخصی را در خود نگهداری میکند
        /// </summary>
        public object Tag
        {
            get { return this.tag; }
        }
        #endregion

        #region Constructors
        /// <summary>
        /// سازنده کلاس که 1 آرگومان را دریافت میکند
        /// </summary>
        /// <param name="arg">آرگومانهای 
        /// ارسالی به رویداد شروع خواندن و نوشتن فایل و استریم</param>
        public LoadSaveFinishEventArgs(LoadSaveStartEventArgs arg)
        {
            // Copies every field from the start arguments, so the finish event reports the same
            // file name, media, stream, state and tag the start handlers left behind; WithFilter
            // is not carried over.
            this.extendFileName = arg.ExtendFileName;
            this.loadSaveMedia = arg.Media;
            this.stream = arg.Stream;
            this.state = arg.State;
            this.tag = arg.Tag;
        } 
        #endregion
    }
}
