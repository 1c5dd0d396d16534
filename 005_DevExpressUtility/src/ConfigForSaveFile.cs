using System;
using System.IO;

namespace DevExpressUtility
{
    /// <summary>
    /// این کلاس مشخص مینماید 
    /// که آیا میخواهیم برای نگهداری تنظیمات گریید مسیر سراسری را استفاده کنیم
    /// یا یک مسیر خاص را 
    /// همچنین در صورت انتخاب گزینه دوم مسیر دلخواه خود را مشخص مینماییم
    /// </summary>
    public class ConfigForSaveFile
    {
        #region Private Properties
        string pathBase;

        string pathExtend;

        static ConfigForSaveFile instance;
        #endregion

        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        private ConfigForSaveFile()
        {
            pathBase = ".";
            pathExtend = string.Empty; 
        }
        #endregion

        #region Public Properties
        /// <summary>
        /// حصول یک نمونه 
        /// </summary>
        public static ConfigForSaveFile GlobalInstance
        {
            get
            {
                // Lazy creation without locking; meant for use from the UI thread.
                if (instance == null)
                {
                    instance = new ConfigForSaveFile();
                }

                return instance;
            }
        }

        /// <summary>
        /// حصول مسیر کلی فایل
        /// </summary>
        /// <param name="fileName">نام فایل</param>
        /// <returns>مسیر کلی فایل</returns>
        public string GetFullPath(string fileName)
        {
            // Joins base and extension with a backslash, for example "." and "Grid" give ".\Grid".
            string configFolderPath = pathBase + "\\" + pathExtend;
            // An empty or null extension means the base folder is used by itself, avoiding a
            // trailing separator.
            if (String.IsNullOrEmpty(pathExtend))
            {
                configFolderPath = pathBase;
            }

            // Creates the folder on demand, so every call may touch the disk; CreateDirectory
            // throws if the path is invalid or access is denied.
            if (Directory.Exists(configFolderPath) == false)
            {
                Directory.CreateDirectory(configFolderPath);
            }
           
            // The file name is appended as given, for example ".\Grid\main.xml"; a null or empty
            // name yields a path ending in a backslash.
            return configFolderPath + "\\" + fileName;            
        }

        /// <summary>
        /// تنظیم و حصول مسیر پایه دایرکتوری جهت ذخیره تنظیمات گرید
        /// </summary>
        public string PathBase
        {
            get { return pathBase; }
            set 
            {
                // Rejects null and empty so GetFullPath always has a base folder; the default "."
                // is the current working directory.
                if (String.IsNullOrEmpty(value))
                {
                    throw new ArgumentException("Path is invalid");
                }

                pathBase = value; 
            }
        }

        /// <summary>
        /// تنظیم مسیر دلخواه ذخیره سازی تنظیمات گرید
        /// </summary>
        public string PathExtend
        {
            get { return pathExtend; }
            // No check here, since null or empty simply means no subfolder.
            set { pathExtend = value; }
        } 
        #endregion
       
        #region Public Methods
        /// <summary>
        /// این متد یک نسخه کپی از این نمونه ایجاد میکند
        /// </summary>
        /// <returns></returns>
        public ConfigForSaveFile CreateCopy()
        {
            // Goes through the property setters, so the copy keeps the same non-empty base rule as
            // the original.
            ConfigForSaveFile copy = new ConfigForSaveFile();
            copy.PathBase = this.PathBase;
            copy.PathExtend = this.PathExtend;
            return copy;
        } 
        #endregion
    }

    /// <summary>
    /// این شمارشگر تعیین میکند که در ذخیره سازی تنظیمات گرید
    /// از مسیر سراسری استفاده شود
    /// یا از مسیر خاصی که توسط کاربر تعیین می گردد
    /// </summary>
    public enum ConfigForSaveFileOptions
    {
        /// <summary>
        /// استفاده از مسیر سراسری      
        /// </summary>
        UseGlobal,

        /// <summary>
        /// استفاده از مسیر خاصی که توسط کاربر تعیین می شود
        /// </summary>
        UseCustom
    }
}
