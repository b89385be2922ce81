using System;
using System.Runtime.Serialization;

namespace csharp_server {
    /// <summary>
    /// Thrown by Factory.throwCustomException; serializable so that it crosses the channel.
    /// </summary>
    [Serializable]
    public class CustomException : Exception {
        public CustomException(string message) : base(message) {
        }

        protected CustomException(SerializationInfo info, StreamingContext context) : base(info, context) {
        }
    }
}
