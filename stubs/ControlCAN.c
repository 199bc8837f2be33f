/* Stand-in for the USB-CAN adapter library ControlCAN.dll (VCI_* calls, ZLG/Chuangxin ABI).
   There is no adapter here: each frame sent is handed as a UDP datagram to the controller
   stand-in on 127.0.0.1:$STANDIN_CAN_PORT (default 5022), whose simulated CAN targets answer;
   their answers are the frames VCI_Receive returns. Wire format of a datagram (13 bytes):
   ID (4 bytes, little-endian), DataLen (1), Data (8). Written from the public ABI only. */
#include <arpa/inet.h>
#include <poll.h>
#include <stdlib.h>
#include <string.h>
#include <sys/socket.h>
#include <unistd.h>

typedef unsigned int DWORD;
typedef unsigned char BYTE;
typedef struct { DWORD ID, TimeStamp; BYTE TimeFlag, SendType, RemoteFlag, ExternFlag, DataLen, Data[8], Reserved[3]; } VCI_CAN_OBJ;
typedef struct { DWORD AccCode, AccMask, Reserved; BYTE Filter, Timing0, Timing1, Mode; } VCI_INIT_CONFIG;
typedef struct { DWORD ErrCode; BYTE Passive_ErrData[3], ArLost_ErrData; } VCI_ERR_INFO;

#define QMAX 4096
static int sock = -1;
static struct sockaddr_in peer;
static VCI_CAN_OBJ queue[QMAX];
static int qhead, qcount;
static DWORD stamp;

/* Moves every datagram waiting on the socket into the receive queue. */
static void pump(int waitms)
{
    BYTE b[16];
    struct pollfd p = { sock, POLLIN, 0 };
    if (sock < 0 || (waitms > 0 && poll(&p, 1, waitms) <= 0)) return;
    while (recv(sock, b, sizeof b, MSG_DONTWAIT) >= 13) {
        VCI_CAN_OBJ *o;
        if (qcount == QMAX) { qhead = (qhead + 1) % QMAX; qcount--; }
        o = &queue[(qhead + qcount++) % QMAX];
        memset(o, 0, sizeof *o);
        o->ID = b[0] | b[1] << 8 | b[2] << 16 | (DWORD)b[3] << 24;
        o->DataLen = b[4] > 8 ? 8 : b[4];
        memcpy(o->Data, b + 5, 8);
        o->ExternFlag = o->ID > 0x7FF;
        o->TimeFlag = 1;
        o->TimeStamp = ++stamp;
    }
}

DWORD VCI_OpenDevice(DWORD DevType, DWORD DevIndex, DWORD Reserved)
{
    const char *port = getenv("STANDIN_CAN_PORT");
    struct sockaddr_in me;
    if (sock >= 0) return 1;
    sock = socket(AF_INET, SOCK_DGRAM, 0);
    if (sock < 0) return 0;
    memset(&me, 0, sizeof me);
    me.sin_family = AF_INET;
    me.sin_addr.s_addr = htonl(INADDR_LOOPBACK);
    bind(sock, (struct sockaddr *)&me, sizeof me);
    peer = me;
    peer.sin_port = htons(port && atoi(port) ? atoi(port) : 5022);
    qhead = qcount = 0;
    return 1;
}

DWORD VCI_CloseDevice(DWORD DevType, DWORD DevIndex)
{
    if (sock >= 0) close(sock);
    sock = -1;
    qcount = 0;
    return 1;
}

DWORD VCI_InitCAN(DWORD DevType, DWORD DevIndex, DWORD CANIndex, VCI_INIT_CONFIG *cfg) { return sock >= 0; }
DWORD VCI_StartCAN(DWORD DevType, DWORD DevIndex, DWORD CANIndex) { return sock >= 0; }
DWORD VCI_ResetCAN(DWORD DevType, DWORD DevIndex, DWORD CANIndex) { qcount = 0; return sock >= 0; }
DWORD VCI_SetReference(DWORD DevType, DWORD DevIndex, DWORD CANIndex, DWORD RefType, void *pData) { return sock >= 0; }
DWORD VCI_GetReference(DWORD DevType, DWORD DevIndex, DWORD CANIndex, DWORD RefType, void *pData) { return sock >= 0; }

DWORD VCI_ReadErrInfo(DWORD DevType, DWORD DevIndex, DWORD CANIndex, VCI_ERR_INFO *err)
{
    if (err) err->ErrCode = 0;
    return 1;
}

DWORD VCI_ClearBuffer(DWORD DevType, DWORD DevIndex, DWORD CANIndex)
{
    pump(0);
    qcount = 0;
    return sock >= 0;
}

DWORD VCI_GetReceiveNum(DWORD DevType, DWORD DevIndex, DWORD CANIndex)
{
    pump(0);
    return qcount;
}

DWORD VCI_Transmit(DWORD DevType, DWORD DevIndex, DWORD CANIndex, VCI_CAN_OBJ *send, DWORD Len)
{
    DWORD i;
    BYTE b[13];
    if (sock < 0) return 0;
    for (i = 0; i < Len; i++) {
        b[0] = send[i].ID; b[1] = send[i].ID >> 8; b[2] = send[i].ID >> 16; b[3] = send[i].ID >> 24;
        b[4] = send[i].DataLen;
        memcpy(b + 5, send[i].Data, 8);
        if (sendto(sock, b, 13, 0, (struct sockaddr *)&peer, sizeof peer) != 13) break;
    }
    return i;
}

DWORD VCI_Receive(DWORD DevType, DWORD DevIndex, DWORD CANIndex, VCI_CAN_OBJ *recv, DWORD Len, int WaitTime)
{
    DWORD n = 0;
    pump(0);
    if (qcount == 0) pump(WaitTime > 0 ? WaitTime : 0);
    while (n < Len && qcount > 0) {
        recv[n++] = queue[qhead];
        qhead = (qhead + 1) % QMAX;
        qcount--;
    }
    return n;
}
