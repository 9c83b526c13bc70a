/*
 * Stand-in for the key-card encoders' native vendor libraries (V9RF.Dll, proRFL.Dll, LockSDK.dll,
 * btLock57L.dll, CLock.dll, LCRFRW_SDK.dll, MFDLL.dll, libDriverWrapper.dll, hunerf.dll,
 * MainDll.Dll, HNAccessG.dll, cyrf32.dll). No encoder is attached: the card on the encoder is a
 * text file, cardlock.txt, beside this library (the library is built into the program's folder).
 * A write keeps what the caller passes (card code, room, check-in, check-out ...), a read gives
 * it back and an erase blanks the file. Each function keeps the declared signature and answers
 * success the way its caller checks it.
 *
 * Mono maps each DLL name to libcardlock.so through <dllmap> in MELVITRO.exe.config. ReadCard
 * (V9RF, proRFL, MainDll, cyrf32) and Buzzer (V9RF, proRFL) are declared with different
 * signatures under the same name, so they are exported here with the DLL name in front and the
 * config maps them back with <dllentry>.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#define EXPORT __attribute__((visibility("default")))

/* ---------------------------------------------------------------- the card file */

#define MAX_FIELDS 48
#define MAX_VALUE 512

struct field {
    char key[32];
    char value[MAX_VALUE];
};

static struct field card[MAX_FIELDS];
static int nfields;

static void card_path(char *path, size_t size)
{
    Dl_info info;
    const char *dir_end = NULL;
    if (dladdr((void *)card_path, &info) && info.dli_fname)
        dir_end = strrchr(info.dli_fname, '/');
    if (dir_end)
        snprintf(path, size, "%.*s/cardlock.txt", (int)(dir_end - info.dli_fname), info.dli_fname);
    else
        snprintf(path, size, "cardlock.txt");
}

/* Loads the card from its file; a missing or empty file is a blank card. */
static void card_load(void)
{
    char path[4096], line[MAX_VALUE + 64];
    FILE *f;
    nfields = 0;
    card_path(path, sizeof path);
    f = fopen(path, "r");
    if (!f)
        return;
    while (nfields < MAX_FIELDS && fgets(line, sizeof line, f)) {
        char *eq = strchr(line, '=');
        size_t len = strlen(line);
        while (len > 0 && (line[len - 1] == '\n' || line[len - 1] == '\r'))
            line[--len] = 0;
        if (!eq)
            continue;
        *eq = 0;
        snprintf(card[nfields].key, sizeof card[nfields].key, "%s", line);
        snprintf(card[nfields].value, sizeof card[nfields].value, "%s", eq + 1);
        nfields++;
    }
    fclose(f);
}

static int card_save(void)
{
    char path[4096];
    FILE *f;
    int i;
    card_path(path, sizeof path);
    f = fopen(path, "w");
    if (!f)
        return -1;
    for (i = 0; i < nfields; i++)
        fprintf(f, "%s=%s\n", card[i].key, card[i].value);
    fclose(f);
    return 0;
}

static const char *get(const char *key)
{
    int i;
    for (i = 0; i < nfields; i++)
        if (strcmp(card[i].key, key) == 0)
            return card[i].value;
    return "";
}

static long get_long(const char *key)
{
    return strtol(get(key), NULL, 10);
}

static void set(const char *key, const char *value)
{
    int i;
    if (!value)
        value = "";
    for (i = 0; i < nfields; i++)
        if (strcmp(card[i].key, key) == 0)
            break;
    if (i == MAX_FIELDS)
        return;
    if (i == nfields) {
        snprintf(card[i].key, sizeof card[i].key, "%s", key);
        nfields++;
    }
    /* one field a line: line breaks in a value would split it */
    snprintf(card[i].value, sizeof card[i].value, "%s", value);
    for (char *p = card[i].value; *p; p++)
        if (*p == '\n' || *p == '\r')
            *p = ' ';
}

static void set_long(const char *key, long value)
{
    char buf[32];
    snprintf(buf, sizeof buf, "%ld", value);
    set(key, buf);
}

/* Starts a new card written by encoder system `system`; the caller sets the fields and saves. */
static void card_new(const char *system)
{
    nfields = 0;
    set("system", system);
}

/* Erasing leaves a blank card: an empty file. */
static int card_erase(void)
{
    nfields = 0;
    return card_save();
}

/* True when the card holds data written by encoder system `system`. */
static int card_of(const char *system)
{
    card_load();
    return nfields > 0 && strcmp(get("system"), system) == 0;
}

/* Copies into a buffer the caller sized (StringBuilder); at most max characters when max > 0. */
static void put(char *dst, const char *src, size_t max)
{
    size_t n;
    if (!dst)
        return;
    n = strlen(src);
    if (max > 0 && n > max)
        n = max;
    memcpy(dst, src, n);
    dst[n] = 0;
}

/* VBByRefStr strings come as a buffer as long as the string the caller passed. */
static void put_vb(char *dst, const char *src)
{
    if (dst)
        put(dst, src, strlen(dst));
}

/* A card number: the seconds clock in hexadecimal, 8 characters. */
static void new_card_no(char *buf, size_t size)
{
    snprintf(buf, size, "%08X", (unsigned)time(NULL));
}

/* ---------------------------------------------------------------- V9RF.Dll and proRFL.Dll */

/* The card data as hex text, 28 characters: hotel code, card index, lock code, flag, end time
 * (yyMMddHHmm, digits) and four hex digits of the clock. */
static void rf_hex(char *out, int coid, int cardno, int lockcode, int flag, const char *etime)
{
    char t[11];
    size_t n = strlen(etime);
    int i;
    for (i = 0; i < 10; i++)
        t[i] = (size_t)i < n && etime[i] >= '0' && etime[i] <= '9' ? etime[i] : '0';
    t[10] = 0;
    sprintf(out, "%08X%02X%02X%02X%s%04X", (unsigned)coid, cardno & 0xFF, lockcode & 0xFF, flag & 0xFF, t,
            (unsigned)time(NULL) & 0xFFFF);
}

/* Reader answer: "55", card kind ("15" guest card, "00" blank), "01" card in the field, four
 * status digits, then the card data. */
static void rf_answer(char *buf, const char *system)
{
    if (card_of(system))
        sprintf(buf, "551501" "0000" "%s", get("code"));
    else
        sprintf(buf, "550001" "0000" "%s", "0000000000000000000000000000");
}

EXPORT int Getcoid(char *dcoid)
{
    long coid;
    if (!card_of("V9RF"))
        return 1;
    coid = get_long("coid");
    sprintf(dcoid, "%02X%04X", (unsigned)((coid >> 16) & 0xFF), (unsigned)(coid & 0xFFFF));
    return 0;
}

EXPORT int V9RF_Buzzer(int t)
{
    (void)t;
    return 0;
}

EXPORT int V9RF_ReadCard(char *buffer)
{
    rf_answer(buffer, "V9RF");
    return 0;
}

EXPORT int WriteGuestCardA(int dlsCoID, short CardNo, short dai, unsigned char llock, const char *ETime,
                           const char *LockNo, char *CardHexStr)
{
    char hex[64];
    rf_hex(hex, dlsCoID, CardNo, dai, llock, ETime ? ETime : "");
    card_new("V9RF");
    set("code", hex);
    set("room", LockNo);
    set("checkout", ETime);
    set_long("cardno", CardNo);
    set_long("coid", dlsCoID);
    set_long("lockcode", dai);
    set_long("flag", llock);
    if (card_save() != 0)
        return 1;
    sprintf(CardHexStr, "5515%s", hex);
    return 0;
}

EXPORT int CardEraseA(int dlsCoID, char *CardHexStr)
{
    (void)dlsCoID;
    if (card_erase() != 0)
        return 1;
    put(CardHexStr, "5500", 0);
    return 0;
}

EXPORT int initializeUSB(unsigned char fUSB)
{
    (void)fUSB;
    return 0;
}

EXPORT int CloseUSB(unsigned char fUSB)
{
    (void)fUSB;
    return 0;
}

EXPORT int proRFL_Buzzer(unsigned char fUSB, int t)
{
    (void)fUSB;
    (void)t;
    return 0;
}

EXPORT int proRFL_ReadCard(unsigned char fUSB, char *buffer)
{
    (void)fUSB;
    rf_answer(buffer, "proRFL");
    return 0;
}

EXPORT int GuestCard(unsigned char fUSB, int dlsCoID, short CardNo, short dai, unsigned char llock,
                     unsigned char pdoors, const char *BTime, const char *ETime, const char *LockNo,
                     char *CardHexStr)
{
    char hex[64];
    (void)fUSB;
    rf_hex(hex, dlsCoID, CardNo, dai, llock, ETime ? ETime : "");
    card_new("proRFL");
    set("code", hex);
    set("room", LockNo);
    set("checkin", BTime);
    set("checkout", ETime);
    set_long("cardno", CardNo);
    set_long("coid", dlsCoID);
    set_long("lockcode", dai);
    set_long("flag", llock);
    set_long("doors", pdoors);
    if (card_save() != 0)
        return 1;
    sprintf(CardHexStr, "5515%s", hex);
    return 0;
}

EXPORT int CardErase(unsigned char fUSB, int dlsCoID, char *CardHexStr)
{
    (void)fUSB;
    (void)dlsCoID;
    if (card_erase() != 0)
        return 1;
    put(CardHexStr, "5500", 0);
    return 0;
}

/* ---------------------------------------------------------------- LockSDK.dll (1 = success) */

EXPORT int TP_Configuration(int DoorType)
{
    (void)DoorType;
    return 1;
}

EXPORT int TP_MakeGuestCard(char *sCardNo, char *sRoomNo, char *strInTime, char *strOutTime, int iFlags)
{
    char no[16];
    new_card_no(no, sizeof no);
    card_new("LockSDK");
    set("code", no);
    set("room", sRoomNo);
    set("checkin", strInTime);
    set("checkout", strOutTime);
    set_long("flags", iFlags);
    if (card_save() != 0)
        return -1;
    put(sCardNo, no, 0);
    return 1;
}

EXPORT int TP_ReadGuestCard(char *sCardNo, char *sRoomNo, char *strInTime, char *strOutTime)
{
    if (!card_of("LockSDK"))
        return -1;
    put(sCardNo, get("code"), 0);
    put(sRoomNo, get("room"), 0);
    put(strInTime, get("checkin"), 0);
    put(strOutTime, get("checkout"), 0);
    return 1;
}

EXPORT int TP_CancelCard(char *sCardNo)
{
    card_load();
    put(sCardNo, get("code"), 0);
    return card_erase() == 0 ? 1 : -1;
}

/* ---------------------------------------------------------------- btLock57L.dll (0 = success) */

EXPORT int Write_Guest_Card(int Port, int ReaderType, int SectorNo, const char *HotelPwd, int CardNo, int GuestSN,
                            int GuestIdx, const char *DoorID, const char *SuitDoor, const char *PubDoor,
                            const char *BeginTime, const char *EndTime)
{
    (void)Port;
    (void)ReaderType;
    card_new("btLock57L");
    set("hotel", HotelPwd);
    set_long("sector", SectorNo);
    set_long("cardno", CardNo);
    set_long("guestsn", GuestSN);
    set_long("guestidx", GuestIdx);
    set("room", DoorID);
    set("suitdoor", SuitDoor);
    set("pubdoor", PubDoor);
    set("checkin", BeginTime);
    set("checkout", EndTime);
    return card_save() == 0 ? 0 : 1;
}

EXPORT int Write_Guest_Lift(int Port, int ReaderType, int SectorNo, const char *HotelPwd, int CardNo, int BeginAddr,
                            int EndAddr, int MaxAddr, const char *BeginTime, const char *EndTime, const char *LiftData)
{
    char addr[64];
    (void)Port;
    (void)ReaderType;
    (void)SectorNo;
    (void)HotelPwd;
    (void)BeginTime;
    (void)EndTime;
    if (!card_of("btLock57L") || get_long("cardno") != CardNo)
        return 2;
    snprintf(addr, sizeof addr, "%d-%d/%d", BeginAddr, EndAddr, MaxAddr);
    set("liftaddr", addr);
    set("lift", LiftData);
    return card_save() == 0 ? 0 : 1;
}

EXPORT int Read_Guest_Card(int Port, int ReaderType, int SectorNo, const char *HotelPwd, int *CardNo, int *GuestSN,
                           int *GuestIdx, char *DoorID, char *SuitDoor, char *PubDoor, char *BeginTime,
                           char *EndTime)
{
    (void)Port;
    (void)ReaderType;
    (void)SectorNo;
    (void)HotelPwd;
    if (!card_of("btLock57L"))
        return 2;
    if (CardNo)
        *CardNo = (int)get_long("cardno");
    if (GuestSN)
        *GuestSN = (int)get_long("guestsn");
    if (GuestIdx)
        *GuestIdx = (int)get_long("guestidx");
    /* the caller's buffers are default StringBuilders (16 characters) */
    put(DoorID, get("room"), 16);
    put(SuitDoor, get("suitdoor"), 16);
    put(PubDoor, get("pubdoor"), 16);
    put(BeginTime, get("checkin"), 16);
    put(EndTime, get("checkout"), 16);
    return 0;
}

EXPORT int Reader_Alarm(int Port, int ReaderType, int AlarmCount)
{
    (void)Port;
    (void)ReaderType;
    (void)AlarmCount;
    return 0;
}

/* Guest serial number from the present time: seconds since 2000-01-01. */
EXPORT int SerialNo_FromNow(void)
{
    return (int)(time(NULL) - 946684800L);
}

/* ---------------------------------------------------------------- CLock.dll (0 = success) */

EXPORT short dv_connect(short beep)
{
    (void)beep;
    return 0;
}

EXPORT short dv_read_card(const char *pass, char *cardno, char *building, char *sophong, char *commdoors,
                          char *nhanphong, char *traphong)
{
    (void)pass;
    if (!card_of("CLock"))
        return 1;
    put(cardno, get("code"), 0);
    put(building, get("building"), 0);
    put(sophong, get("room"), 0);
    put(commdoors, get("commdoors"), 0);
    put(nhanphong, get("checkin"), 0);
    put(traphong, get("checkout"), 0);
    return 0;
}

EXPORT short dv_write_card(const char *pass, const char *building, const char *sophong, const char *commdoors,
                           const char *nhanphong, const char *traphong)
{
    char no[16];
    new_card_no(no, sizeof no);
    card_new("CLock");
    set("code", no);
    set("hotel", pass);
    set("building", building);
    set("room", sophong);
    set("commdoors", commdoors);
    set("checkin", nhanphong);
    set("checkout", traphong);
    return card_save() == 0 ? 0 : 1;
}

EXPORT short dv_delete_card(char *room)
{
    card_load();
    put(room, get("room"), 0);
    return card_erase() == 0 ? 0 : 1;
}

/* ---------------------------------------------------------------- LCRFRW_SDK.dll (0 = success) */

EXPORT int mif_selecom(int com, int baud)
{
    (void)com;
    (void)baud;
    return 0;
}

EXPORT int mif_selecard(int ncardtype)
{
    (void)ncardtype;
    return 0;
}

EXPORT int mif_closecom(void)
{
    return 0;
}

/* Door card: room, start (yyMMddHH), sequence, unit (0 hours, 1 days), length, checkout hour. */
EXPORT int tem_writedoorcard13_sdk(const char *buffer1, const char *buffer2, int xh, int sjdw, int sjlenght, int gs,
                                   int p_nLockAP, int tfzd, int openinner)
{
    char no[16];
    new_card_no(no, sizeof no);
    card_new("LCRFRW");
    set("kind", "door");
    set("code", no);
    set("room", buffer1);
    set("checkin", buffer2);
    set_long("seq", xh);
    set_long("unit", sjdw);
    set_long("length", sjlenght);
    set_long("gs", gs);
    set_long("lockap", p_nLockAP);
    set_long("checkouthour", tfzd);
    set_long("openinner", openinner ? 1 : 0);
    return card_save() == 0 ? 0 : 1;
}

/* Gives the room and the start followed by the two-digit sequence. */
EXPORT int tem_readdoorcard_sdk(char *buffer1, char *buffer2, int p_nLockAP)
{
    char buf[MAX_VALUE + 16];
    (void)p_nLockAP;
    if (!card_of("LCRFRW") || strcmp(get("kind"), "door") != 0)
        return 1;
    put(buffer1, get("room"), 0);
    snprintf(buf, sizeof buf, "%s%02ld", get("checkin"), get_long("seq"));
    put(buffer2, buf, 0);
    return 0;
}

EXPORT int tem_readtimercard_sdk(char *fksj, char *time_, int p_nLockAP)
{
    (void)p_nLockAP;
    if (!card_of("LCRFRW") || strcmp(get("kind"), "timer") != 0)
        return 1;
    put(fksj, get("checkin"), 0);
    put(time_, get("time"), 0);
    return 0;
}

EXPORT int tem_writetimercard_sdk(const char *fksj, int nxh, const char *time_, int p_nLockAP)
{
    char no[16];
    new_card_no(no, sizeof no);
    card_new("LCRFRW");
    set("kind", "timer");
    set("code", no);
    set("checkin", fksj);
    set_long("seq", nxh);
    set("time", time_);
    set_long("lockap", p_nLockAP);
    return card_save() == 0 ? 0 : 1;
}

EXPORT int tem_readidcard_sdk(char *idbuff)
{
    if (!card_of("LCRFRW"))
        return 1;
    put(idbuff, get("code"), 0);
    return 0;
}

EXPORT int tem_readdatetime13_sdk(char *p_csStartTime, char *p_nUnit, char *p_nTimes, char *p_CheckOutHour,
                                  char *p_OpenInner, int p_nLockAP)
{
    (void)p_nLockAP;
    if (!card_of("LCRFRW") || strcmp(get("kind"), "door") != 0)
        return 1;
    put(p_csStartTime, get("checkin"), 0);
    put(p_nUnit, get("unit"), 0);
    put(p_nTimes, get("length"), 0);
    put(p_CheckOutHour, get("checkouthour"), 0);
    put(p_OpenInner, get("openinner"), 0);
    return 0;
}

/* ---------------------------------------------------------------- MFDLL.dll (0 = success) */

EXPORT int initconnect(const char *path)
{
    (void)path;
    return 0;
}

EXPORT int Beep(int Time)
{
    (void)Time;
    return 0;
}

/* 6: not a guest card (blank or written by another system) */
EXPORT int GetCardNo(char *CardNo)
{
    if (!card_of("MFDLL"))
        return 6;
    put(CardNo, get("code"), 0);
    return 0;
}

EXPORT int ReadGuestCard(char *Room, char *MoreRoom, char *subroom, char *TLoss, char *CBgnDate, char *CEndDate,
                         char *CNum)
{
    if (!card_of("MFDLL"))
        return 6;
    put(Room, get("room"), 0);
    put(MoreRoom, get("moreroom"), 0);
    put(subroom, get("subroom"), 1);
    put(TLoss, get("tloss"), 1);
    put(CBgnDate, get("checkin"), 0);
    put(CEndDate, get("checkout"), 0);
    put(CNum, get("code"), 0);
    return 0;
}

EXPORT int IssueGuestCard(const char *Room, const char *MoreRoom, const char *subroom, const char *TLoss,
                          const char *CBgnDate, const char *CEndDate, char *CNum)
{
    char no[16];
    if (!Room || !*Room)
        return 8; /* room no is empty */
    new_card_no(no, sizeof no);
    card_new("MFDLL");
    set("code", no);
    set("room", Room);
    set("moreroom", MoreRoom);
    set("subroom", subroom);
    set("tloss", TLoss);
    set("checkin", CBgnDate);
    set("checkout", CEndDate);
    if (card_save() != 0)
        return 1;
    put(CNum, no, 0);
    return 0;
}

EXPORT int CancleGuestCard(void)
{
    return card_erase() == 0 ? 0 : 1;
}

/* ---------------------------------------------------------------- libDriverWrapper.dll */

struct CardInfo {
    int32_t nCardType;
    int32_t BeginYear, BeginMonth, BeginDay, BeginHour, BeginMinute, BeginNum;
    int32_t nBuildingID, nFloorID, nRoomID, isReportLost;
    int32_t EndYear, EndMonth, EndDay, EndHour, EndMinute;
    int32_t Reserved1, Reserved2, Options;
};

#define CARDINFO_FIELDS ((int)(sizeof(struct CardInfo) / sizeof(int32_t)))

static int32_t driver_errno;

EXPORT int32_t GetLastErrno(void)
{
    return driver_errno;
}

EXPORT int32_t DriverCreate(const char *pinCode, const char *regCode, const char *portName, int32_t flags)
{
    (void)pinCode;
    (void)regCode;
    (void)portName;
    (void)flags;
    driver_errno = 0;
    return 1; /* the driver reference */
}

EXPORT void DriverRefDeallocate(int32_t dref)
{
    (void)dref;
}

EXPORT int32_t CreateGuestCard(int32_t dref, struct CardInfo *ci)
{
    char buf[MAX_VALUE];
    const int32_t *v = (const int32_t *)ci;
    int i, n = 0;
    (void)dref;
    for (i = 0; i < CARDINFO_FIELDS; i++)
        n += snprintf(buf + n, sizeof buf - n, i ? ",%d" : "%d", v[i]);
    card_new("DriverWrapper");
    set("cardinfo", buf);
    snprintf(buf, sizeof buf, "%d-%d-%d", ci->nBuildingID, ci->nFloorID, ci->nRoomID);
    set("room", buf);
    snprintf(buf, sizeof buf, "%04d-%02d-%02d %02d:%02d", ci->BeginYear, ci->BeginMonth, ci->BeginDay, ci->BeginHour,
             ci->BeginMinute);
    set("checkin", buf);
    snprintf(buf, sizeof buf, "%04d-%02d-%02d %02d:%02d", ci->EndYear, ci->EndMonth, ci->EndDay, ci->EndHour,
             ci->EndMinute);
    set("checkout", buf);
    if (card_save() != 0) {
        driver_errno = 1;
        return -1;
    }
    driver_errno = 0;
    return 0;
}

EXPORT int32_t ReadCardInfo(int32_t dref, struct CardInfo *ci)
{
    int32_t *v = (int32_t *)ci;
    const char *p;
    int i;
    (void)dref;
    if (!card_of("DriverWrapper")) {
        driver_errno = 2; /* no guest card */
        return -1;
    }
    p = get("cardinfo");
    for (i = 0; i < CARDINFO_FIELDS; i++) {
        char *end;
        v[i] = (int32_t)strtol(p, &end, 10);
        p = *end == ',' ? end + 1 : end;
    }
    driver_errno = 0;
    return 0;
}

EXPORT int32_t DestroyGuestCard(int32_t dref)
{
    (void)dref;
    if (card_erase() != 0) {
        driver_errno = 1;
        return -1;
    }
    driver_errno = 0;
    return 0;
}

/* ---------------------------------------------------------------- hunerf.dll and HNAccessG.dll */

EXPORT int ReadCardSN(int Com, char *CardSN)
{
    (void)Com;
    if (!card_of("hune"))
        return 1;
    put_vb(CardSN, get("sn"));
    return 0;
}

EXPORT short ReadMessage(int Com, int nBlock, int Encrypt, int *CardNumber, int *CardType, int *PassLevel,
                         char *CardPass, char *SystemCode, char *Address, char *SDateTime)
{
    char buf[MAX_VALUE * 2];
    (void)Com;
    (void)nBlock;
    (void)Encrypt;
    (void)CardPass;
    if (!card_of("hune"))
        return 1;
    if (CardNumber)
        *CardNumber = (int)get_long("cardno");
    if (CardType)
        *CardType = 1; /* guest card */
    if (PassLevel)
        *PassLevel = (int)get_long("level");
    put_vb(SystemCode, get("systemcode"));
    put_vb(Address, get("room"));
    snprintf(buf, sizeof buf, "%s %s", get("checkout"), get("checkouttime"));
    put_vb(SDateTime, buf);
    return 0;
}

EXPORT int KeyCard(int Com, int Cardno, int nBlock, int Encrypt, char *CardPass, char *SystemCode, char *HotelCode,
                   char *RoomPass, char *Address, char *SDIn, char *STIn, char *SDOut, char *STOut, int Level_Pass,
                   int PassMode, int AddressMode, int AddressQty, int TimeMode, int V8, int V16, int V24,
                   int AlwaysOpen, int OpenBolt, int TerminateOld, int ValidTimes)
{
    char sn[16];
    (void)Com;
    (void)CardPass;
    (void)V8;
    (void)V16;
    (void)V24;
    new_card_no(sn, sizeof sn);
    card_new("hune");
    set("sn", sn);
    set_long("cardno", Cardno);
    set_long("block", nBlock);
    set_long("encrypt", Encrypt);
    set("systemcode", SystemCode);
    set("hotelcode", HotelCode);
    set("roompass", RoomPass);
    set("room", Address);
    set("checkin", SDIn);
    set("checkintime", STIn);
    set("checkout", SDOut);
    set("checkouttime", STOut);
    set_long("level", Level_Pass);
    set_long("passmode", PassMode);
    set_long("addressmode", AddressMode);
    set_long("addressqty", AddressQty);
    set_long("timemode", TimeMode);
    set_long("alwaysopen", AlwaysOpen);
    set_long("openbolt", OpenBolt);
    set_long("terminateold", TerminateOld);
    set_long("validtimes", ValidTimes);
    return card_save() == 0 ? 0 : 1;
}

/* ---------------------------------------------------------------- MainDll.Dll (0 = success) */

EXPORT int Init(int software, const char *sever, const char *username, int port, int encoder, int TMencode)
{
    (void)software;
    (void)sever;
    (void)username;
    (void)port;
    (void)encoder;
    (void)TMencode;
    return 0;
}

/* STIME is check-in then check-out, yyyyMMddHHmm each. */
EXPORT int NewKey(const char *ROOMNO, const char *GATE, const char *STIME, const char *GUESTNAME,
                  const char *GUESTID, const char *LIFT, int OVERFLAG, int Breakfast, double CARDNO, char *str1,
                  char *str2)
{
    char in[13] = "", out[13] = "";
    (void)str1;
    (void)str2;
    if (STIME) {
        snprintf(in, sizeof in, "%.12s", STIME);
        if (strlen(STIME) > 12)
            snprintf(out, sizeof out, "%.12s", STIME + 12);
    }
    card_new("MainDll");
    set("room", ROOMNO);
    set("gate", GATE);
    set("stime", STIME);
    set("checkin", in);
    set("checkout", out);
    set("guestname", GUESTNAME);
    set("guestid", GUESTID);
    set("lift", LIFT);
    set_long("overflag", OVERFLAG);
    set_long("breakfast", Breakfast);
    set_long("cardno", (long)CARDNO);
    return card_save() == 0 ? 0 : 1;
}

EXPORT int MainDll_ReadCard(char *ROOMNO, char *GATE, char *STIME, char *GUESTNAME, char *GUESTID, char *LIFT,
                            char *track1, char *track2, double CARDNO, double st, double Breakfast)
{
    (void)CARDNO;
    (void)st;
    (void)Breakfast;
    if (!card_of("MainDll"))
        return 1;
    put(ROOMNO, get("room"), 0);
    put(GATE, get("gate"), 0);
    put(STIME, get("stime"), 0);
    put(GUESTNAME, get("guestname"), 0);
    put(GUESTID, get("guestid"), 0);
    put(LIFT, get("lift"), 0);
    put(track1, "", 0);
    put(track2, "", 0);
    return 0;
}

EXPORT int EraseCard(double cardno, char *str1, char *str2)
{
    (void)cardno;
    (void)str1;
    (void)str2;
    return card_erase() == 0 ? 0 : 1;
}

/* ---------------------------------------------------------------- cyrf32.dll (0 = success) */

/* Card type "Q" is the clearing card: writing it leaves the card blank. */
EXPORT int WriteCard(char *HotelID, char *cardtype, char *cardid, char *changkai, char *roomcode, char *begindate,
                     char *enddate)
{
    if (cardtype && strcmp(cardtype, "Q") == 0)
        return card_erase() == 0 ? 0 : 1;
    card_new("cyrf32");
    set("hotel", HotelID);
    set("cardtype", cardtype);
    set("cardid", cardid);
    set("changkai", changkai);
    set("room", roomcode);
    set("checkin", begindate);
    set("checkout", enddate);
    return card_save() == 0 ? 0 : 1;
}

EXPORT int cyrf32_ReadCard(char *HotelID, char *cardtype, char *cardid, char *changkai, char *roomcode,
                           char *begindate, char *enddate)
{
    (void)HotelID;
    if (!card_of("cyrf32"))
        return 1;
    put(cardtype, get("cardtype"), 1);
    put(cardid, get("cardid"), 6);
    put(changkai, get("changkai"), 1);
    put(roomcode, get("room"), 12);
    put(begindate, get("checkin"), 10);
    put(enddate, get("checkout"), 10);
    return 0;
}
