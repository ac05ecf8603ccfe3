// STAND-IN for the vendor's SIP user-agent control: the members that no code of the program
// calls. Each throws NotSupportedException.
using System;

namespace SIPUserAgentStandIn
{
    public partial class SIPUserAgent
    {
        /// <summary>
        /// Each method in this part throws NotSupportedException. The control itself performs the
        /// operation and answers through its return value and error code. A call that reaches one
        /// of these therefore fails with an exception, not with a false result that
        /// GetZalvinorObjectError can explain.
        /// </summary>
        public bool CloseLine(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool Connect(int lineNo, string toURI, int inputDeviceId, int outputDeviceId)
        {
            throw new NotSupportedException();
        }

        public bool TransferCall(int lineNo, string toURI)
        {
            throw new NotSupportedException();
        }

        public bool UnRegisterToProxy()
        {
            throw new NotSupportedException();
        }

        public bool IsLineOpen(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool IsLineHold(int lineNo)
        {
            throw new NotSupportedException();
        }

        public void DisableKeepAlive()
        {
            throw new NotSupportedException();
        }

        public void SelectAllVoiceCodec()
        {
            throw new NotSupportedException();
        }

        public bool IsRecording(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool IsWaveFilePlaying(int lineNo)
        {
            throw new NotSupportedException();
        }

        public int PlayWaveTotalTime(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool SetDTMFVolume(int volume)
        {
            throw new NotSupportedException();
        }

        public int GetDTMFVolume()
        {
            throw new NotSupportedException();
        }

        public bool Initialize(bool bindToListenIP, string listenIP, int listenPort, string fromURI, string sIPOutBoundProxy, string sIPProxy, string loginId, string loginPwd, bool useSoundDevice, int totalLine)
        {
            throw new NotSupportedException();
        }

        public int GetOutboundCodec(int lineNo)
        {
            throw new NotSupportedException();
        }

        public int GetInboundCodec(int lineNo)
        {
            throw new NotSupportedException();
        }

        public string GetVersionSDK()
        {
            throw new NotSupportedException();
        }

        public string GetVersionFile()
        {
            throw new NotSupportedException();
        }

        public void SetSessionLostTick(int minute)
        {
            throw new NotSupportedException();
        }

        public bool SetSpkSoftVolume(int volume)
        {
            throw new NotSupportedException();
        }

        public string GetCallId(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool PlayWaveClose(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool SetLineSpkVol(int lineNo, int volume)
        {
            throw new NotSupportedException();
        }

        public int GetLineSpkVol(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool SetUserAgentSIP(string userAgentName)
        {
            throw new NotSupportedException();
        }

        public string GetUserAgentSIP()
        {
            throw new NotSupportedException();
        }

        public bool SetSubjectSDP(string subjectSDP)
        {
            throw new NotSupportedException();
        }

        public string GetSubjectSDP()
        {
            throw new NotSupportedException();
        }

        public bool ChatSendMessageTyping(string userName, int userValue32bit)
        {
            throw new NotSupportedException();
        }

        public bool ChatSetMyStatus(int statusId)
        {
            throw new NotSupportedException();
        }

        public bool GetStartMyIP()
        {
            throw new NotSupportedException();
        }

        public string GetNextMyIP()
        {
            throw new NotSupportedException();
        }

        public bool PlayAddPCM(int lineNo, int dataPCM, int sizePCM)
        {
            throw new NotSupportedException();
        }

        public bool PlayResetPCM(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool CaptureStreamPCM(int lineNo, bool enable)
        {
            throw new NotSupportedException();
        }

        public bool DetectAMD(int lineNo, bool enable, int analysisTime, int silenceTime, int silenceCount)
        {
            throw new NotSupportedException();
        }

        public int GetAudioInDevId(int deviceId)
        {
            throw new NotSupportedException();
        }

        public int GetAudioOutDevId(int deviceId)
        {
            throw new NotSupportedException();
        }

        public bool IsLineConnected(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool ConnectCall(int lineNo, string fromURI, string toURI, int inputDeviceId, int outputDeviceId)
        {
            throw new NotSupportedException();
        }

        public bool AddCustomHeader(int lineNo, int reqId, string name, string value)
        {
            throw new NotSupportedException();
        }

        public bool RemoveCustomHeader(int lineNo, int reqId, string name)
        {
            throw new NotSupportedException();
        }

        public bool RemoveCustomHeaderAll(int lineNo, int reqId)
        {
            throw new NotSupportedException();
        }

        public bool ActivateQosSIP(int priorityQos)
        {
            throw new NotSupportedException();
        }

        public void DeactivateQosSIP()
        {
            throw new NotSupportedException();
        }

        public bool ActivateQosRTP(int lineNo, int priorityQos)
        {
            throw new NotSupportedException();
        }

        public void DeactivateQosRTP(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool EnableForceInfoDTMF(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool DisableForceInfoDTMF(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool EnableForceRfc2833DTMF(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool DisableForceRfc2833DTMF(int lineNo)
        {
            throw new NotSupportedException();
        }

        public int GetCountPacketLost(int lineNo)
        {
            throw new NotSupportedException();
        }

        public int GetSizeJitterBuffer(int lineNo)
        {
            throw new NotSupportedException();
        }

        public bool ChangeMEDIA(int lineNo, int inputDeviceId, int outputDeviceId)
        {
            throw new NotSupportedException();
        }

        public bool OpenMediaSecondry(int inputDeviceId, int outputDeviceId)
        {
            throw new NotSupportedException();
        }

        public bool CloseMediaSecondry()
        {
            throw new NotSupportedException();
        }
    }
}
