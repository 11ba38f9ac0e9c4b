/*
 * Adapts a COM event source to .NET handlers: the source calls the methods of the
 * _DGVSinglePlayerEvents interface on one sink object, and each method passes its arguments
 * unchanged to the delegate in the matching public field. These fields are the only state. Each
 * starts null, and a notification that arrives while its field is null returns without effect and
 * is not kept, so a handler attached later never sees earlier notifications. No method depends on
 * another, so the calls may come in any order.
 */
namespace GVSINGLEPLAYERLib {

  /// <summary>
  /// FHidden keeps the type out of type-library browsers. ClassInterfaceType.None means COM gets no
  /// generated class interface and sees only _DGVSinglePlayerEvents, the interface the event source
  /// calls through.
  /// </summary>
  [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public sealed class _DGVSinglePlayerEvents_SinkHelper : _DGVSinglePlayerEvents {
    /// <summary>
    /// Each handler field is public and is assigned directly rather than through an event, so any
    /// code holding the sink can replace or clear a handler at any time. A combined delegate stored
    /// here calls each of its handlers in the order they were added.
    /// </summary>
    public _DGVSinglePlayerEvents_LoginOKEventHandler m_LoginOKDelegate = null;
    public _DGVSinglePlayerEvents_LoginFailEventHandler m_LoginFailDelegate = null;
    public _DGVSinglePlayerEvents_SearchEventHandler m_SearchDelegate = null;
    public _DGVSinglePlayerEvents_DisconnectEventHandler m_DisconnectDelegate = null;
    public _DGVSinglePlayerEvents_BitmapEventHandler m_BitmapDelegate = null;
    public _DGVSinglePlayerEvents_VideoInfoEventHandler m_VideoInfoDelegate = null;
    public _DGVSinglePlayerEvents_DownloadEventHandler m_DownloadDelegate = null;
    public _DGVSinglePlayerEvents_KeyInLoginOKEventHandler m_KeyInLoginOKDelegate = null;
    public _DGVSinglePlayerEvents_KeyInLoginCancelEventHandler m_KeyInLoginCancelDelegate = null;
    public _DGVSinglePlayerEvents_NowTimeEventHandler m_NowTimeDelegate = null;
    public _DGVSinglePlayerEvents_DownloadStartEventHandler m_DownloadStartDelegate = null;
    public _DGVSinglePlayerEvents_DownloadSingleStartEventHandler m_DownloadSingleStartDelegate = null;
    public _DGVSinglePlayerEvents_DownloadSingleEndEventHandler m_DownloadSingleEndDelegate = null;
    public _DGVSinglePlayerEvents_PictureEventHandler m_PictureDelegate = null;
    public _DGVSinglePlayerEvents_SearchListEventHandler m_SearchListDelegate = null;
    public _DGVSinglePlayerEvents_MergingEventHandler m_MergingDelegate = null;
    public _DGVSinglePlayerEvents_MergedEventHandler m_MergedDelegate = null;
    public _DGVSinglePlayerEvents_EventTimeEventHandler m_EventTimeDelegate = null;
    public _DGVSinglePlayerEvents_ResizingWndEventHandler m_ResizingWndDelegate = null;
    public _DGVSinglePlayerEvents_LoginEventHandler m_LoginDelegate = null;
    public int m_dwCookie = 0;

    /// <summary>
    /// Every forwarding method has this shape: test the field, invoke it, return. An exception
    /// thrown by a handler is not caught here and passes out of the method back to the caller.
    /// </summary>
    public void LoginOK() {
      if (this.m_LoginOKDelegate != null) {
        this.m_LoginOKDelegate();
        return;
      }
    }

    public void LoginFail(int a) {
      if (this.m_LoginFailDelegate != null) {
        this.m_LoginFailDelegate(a);
        return;
      }
    }

    /// <summary>
    /// For example, Search(true, b, c, d) does nothing while m_SearchDelegate is null; once a
    /// handler is set, the same call hands all four values to it in the same order.
    /// </summary>
    public void Search(bool a, string b, string c, string d) {
      if (this.m_SearchDelegate != null) {
        this.m_SearchDelegate(a, b, c, d);
        return;
      }
    }

    public void Disconnect() {
      if (this.m_DisconnectDelegate != null) {
        this.m_DisconnectDelegate();
        return;
      }
    }

    public void Bitmap(int a, int b, int c, string d) {
      if (this.m_BitmapDelegate != null) {
        this.m_BitmapDelegate(a, b, c, d);
        return;
      }
    }

    public void VideoInfo(int a, int b, int c, int d) {
      if (this.m_VideoInfoDelegate != null) {
        this.m_VideoInfoDelegate(a, b, c, d);
        return;
      }
    }

    public void Download(bool a, int b, string c) {
      if (this.m_DownloadDelegate != null) {
        this.m_DownloadDelegate(a, b, c);
        return;
      }
    }

    public void KeyInLoginOK(string a, int b, string c, string d) {
      if (this.m_KeyInLoginOKDelegate != null) {
        this.m_KeyInLoginOKDelegate(a, b, c, d);
        return;
      }
    }

    public void KeyInLoginCancel() {
      if (this.m_KeyInLoginCancelDelegate != null) {
        this.m_KeyInLoginCancelDelegate();
        return;
      }
    }

    public void NowTime(string a) {
      if (this.m_NowTimeDelegate != null) {
        this.m_NowTimeDelegate(a);
        return;
      }
    }

    public void DownloadStart(int a, int b) {
      if (this.m_DownloadStartDelegate != null) {
        this.m_DownloadStartDelegate(a, b);
        return;
      }
    }

    public void DownloadSingleStart(int a, int b, int c, string d) {
      if (this.m_DownloadSingleStartDelegate != null) {
        this.m_DownloadSingleStartDelegate(a, b, c, d);
        return;
      }
    }

    public void DownloadSingleEnd(bool a) {
      if (this.m_DownloadSingleEndDelegate != null) {
        this.m_DownloadSingleEndDelegate(a);
        return;
      }
    }

    /// <summary>
    /// The handler receives the same picture object reference that the caller passed in.
    /// </summary>
    public void Picture(stdole.StdPicture a, string b, string c) {
      if (this.m_PictureDelegate != null) {
        this.m_PictureDelegate(a, b, c);
        return;
      }
    }

    public void SearchList(int a, string b, string c, string d, string e, int f) {
      if (this.m_SearchListDelegate != null) {
        this.m_SearchListDelegate(a, b, c, d, e, f);
        return;
      }
    }

    public void Merging(int a) {
      if (this.m_MergingDelegate != null) {
        this.m_MergingDelegate(a);
        return;
      }
    }

    public void Merged() {
      if (this.m_MergedDelegate != null) {
        this.m_MergedDelegate();
        return;
      }
    }

    public void EventTime(string a, string b, string c) {
      if (this.m_EventTimeDelegate != null) {
        this.m_EventTimeDelegate(a, b, c);
        return;
      }
    }

    public void ResizingWnd(int a, int b) {
      if (this.m_ResizingWndDelegate != null) {
        this.m_ResizingWndDelegate(a, b);
        return;
      }
    }

    public void Login(string a, int b, int c, int d) {
      if (this.m_LoginDelegate != null) {
        this.m_LoginDelegate(a, b, c, d);
        return;
      }
    }

    /// <summary>
    /// The constructor is internal, so only code in this assembly can create a sink. It sets
    /// nothing, which leaves every handler null and the cookie at 0 until they are assigned.
    /// </summary>
    internal _DGVSinglePlayerEvents_SinkHelper() {
    }
  }
}
