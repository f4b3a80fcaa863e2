/*
 * Holds one shared instance, created on the first GetInstance call, whose lock object
 * MultiLanguageUtil borrows to serialize encoding detection.
 */
namespace CommonDatas
{
    /// <summary>
    /// ユーザーのデータを保持するクラス
    /// </summary>
    public class SingletonDatas
    {
        #region シングルトン
        private SingletonDatas()
        {
            this.MultiLanguageUtilLock = new object();
        }

        private static object _lock = new object();
        private static SingletonDatas _singleton;

        /// <summary>
        /// SingletonDatasのインスタンスを返す
        /// </summary>
        public static SingletonDatas GetInstance()
        {
            // The lock makes the null check and the creation one step, so concurrent first calls
            // still get one instance.
            lock (_lock)
            {
                if (_singleton == null)
                {
                    _singleton = new SingletonDatas();
                }

                return _singleton;
            }
        }
        #endregion

        public object MultiLanguageUtilLock { get; set; }
    }
}
